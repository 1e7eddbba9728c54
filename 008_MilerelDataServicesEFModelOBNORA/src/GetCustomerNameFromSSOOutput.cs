/*
 * Holds the reply to a customer name lookup. It has the required InternalKey, an optional
 * NavigationKey, the user name, email address and a message as strings, and three nullable flags
 * for user validity, account disabled state and operation result. The factory takes the three
 * flags as plain Booleans and widens them, so factory-built objects always carry true or false for
 * each, while objects built otherwise start with null flags. Every property goes through the same
 * guarded setter that reports the change on both sides of a StructuralObject.SetValidValue store,
 * and only InternalKey rejects null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// There are no comments for GetCustomerNameFromSSOOutput in the schema.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerNameFromSSOOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class GetCustomerNameFromSSOOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCustomerNameFromSSOOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsUserValid">Initial value of the IsUserValid property.</param>
        /// <param name="UserName">Initial value of the UserName property.</param>
        /// <param name="EmailAddress">Initial value of the EmailAddress property.</param>
        /// <param name="IsAccountDisabled">Initial value of the IsAccountDisabled property.</param>
        /// <param name="Message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCustomerNameFromSSOOutput CreateGetCustomerNameFromSSOOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsUserValid, global::System.String UserName, global::System.String EmailAddress, global::System.Boolean IsAccountDisabled, global::System.String Message, global::System.Boolean operationResult)
        {
            // Starting point for the factory: every field is null, so each assignment below is a
            // change from null unless the argument itself is null.
            GetCustomerNameFromSSOOutput getCustomerNameFromSSOOutput = new GetCustomerNameFromSSOOutput();
            getCustomerNameFromSSOOutput.InternalKey = InternalKey;
            getCustomerNameFromSSOOutput.NavigationKey = NavigationKey;
            // IsUserValid and IsAccountDisabled are independent flags. The factory accepts any
            // combination, such as true and true, and nothing in this class checks them against
            // each other or against operationResult.
            getCustomerNameFromSSOOutput.IsUserValid = IsUserValid;
            getCustomerNameFromSSOOutput.UserName = UserName;
            getCustomerNameFromSSOOutput.EmailAddress = EmailAddress;
            getCustomerNameFromSSOOutput.IsAccountDisabled = IsAccountDisabled;
            // Message, like UserName and EmailAddress, may be null; a null argument leaves the
            // field at its initial null without raising notifications.
            getCustomerNameFromSSOOutput.Message = Message;
            getCustomerNameFromSSOOutput.operationResult = operationResult;
            return getCustomerNameFromSSOOutput;
        }

        #endregion
    
        #region Primitive Properties
    
        /// <summary>
        /// The only key property of this type and the only one declared non-nullable; every other
        /// property here, the three flags included, is IsNullable=true.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    this.ReportPropertyChanging("InternalKey");
                    // Rejects null with ConstraintException. Because the field is written only
                    // after SetValidValue returns, a failed set keeps the previous key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsUserValid
        {
            get
            {
                return _IsUserValid;
            }
            set
            {
                // Lifted != on Nullable<bool>: null to true and false to true both count as
                // changes, while false to false does not. Repeated sets with the same flag
                // therefore raise no notifications.
                if (_IsUserValid != value)
                {
                    this.ReportPropertyChanging("IsUserValid");
                    // The nullable overload of SetValidValue has no null flag, because the
                    // property type itself decides whether null is allowed; the value is stored as
                    // given.
                    _IsUserValid = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsUserValid");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsUserValid;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserName
        {
            get
            {
                return _UserName;
            }
            set
            {
                if (_UserName != value)
                {
                    this.ReportPropertyChanging("UserName");
                    _UserName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("UserName");
                }
            }
        }
        private global::System.String _UserName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmailAddress
        {
            get
            {
                return _EmailAddress;
            }
            set
            {
                if (_EmailAddress != value)
                {
                    this.ReportPropertyChanging("EmailAddress");
                    // No format check is made on the address. Any string, the empty string
                    // included, is stored, and only the string equality guard decides whether
                    // notifications fire.
                    _EmailAddress = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EmailAddress");
                }
            }
        }
        private global::System.String _EmailAddress;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsAccountDisabled
        {
            get
            {
                return _IsAccountDisabled;
            }
            set
            {
                if (_IsAccountDisabled != value)
                {
                    this.ReportPropertyChanging("IsAccountDisabled");
                    // Same store path as IsUserValid. A null here means no value was assigned, not
                    // false, and reading .Value while it is null throws InvalidOperationException.
                    _IsAccountDisabled = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsAccountDisabled");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsAccountDisabled;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                if (_Message != value)
                {
                    this.ReportPropertyChanging("Message");
                    // Message text is stored unchanged; nothing limits its length here.
                    _Message = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Message");
                }
            }
        }
        private global::System.String _Message;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    // Runs after the field holds the new value, so a listener handling this notice
                    // sees the updated operationResult.
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null unless the factory or a setter has assigned true or false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion
    }
}
