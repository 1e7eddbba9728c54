/*
 * Carries the result of a customer-by-token lookup: an entity key, a navigation key, an email, a
 * user name, and two nullable flags for whether the user exists and whether the operation
 * succeeded. Instances come from the static factory or from setting properties one at a time. Both
 * paths go through setters that act only when the new value differs from the stored one. A change
 * runs the OnXChanging hook, reports the change, stores the value via
 * StructuralObject.SetValidValue, reports completion and runs OnXChanged. String setters pass a
 * nullable flag to SetValidValue, while the Boolean setters use the overload without one.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [DataContract(IsReference = true), Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetSSOCustomerByTokenOutput")]
    public partial class GetSSOCustomerByTokenOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetSSOCustomerByTokenOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Email">Initial value of the Email property.</param>
        /// <param name="UserName">Initial value of the UserName property.</param>
        /// <param name="UserExists">Initial value of the UserExists property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetSSOCustomerByTokenOutput CreateGetSSOCustomerByTokenOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Email, global::System.String UserName, global::System.Boolean UserExists, global::System.Boolean operationResult)
        {
            // The factory takes plain bool for UserExists and operationResult, which convert
            // implicitly to Nullable<bool>. An object built here therefore starts with both flags
            // holding the given true or false, while later assignments may still set null.
            GetSSOCustomerByTokenOutput getSSOCustomerByTokenOutput = new GetSSOCustomerByTokenOutput();
            getSSOCustomerByTokenOutput.InternalKey = InternalKey;
            getSSOCustomerByTokenOutput.NavigationKey = NavigationKey;
            getSSOCustomerByTokenOutput.Email = Email;
            getSSOCustomerByTokenOutput.UserName = UserName;
            // On a fresh instance, assigning false still runs the setter body because null !=
            // false is true. Assigning false a second time would be skipped.
            getSSOCustomerByTokenOutput.UserExists = UserExists;
            getSSOCustomerByTokenOutput.operationResult = operationResult;
            return getSSOCustomerByTokenOutput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// InternalKey is the entity key and is declared non-nullable, matching the false flag its
        /// setter passes to SetValidValue.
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Null is rejected here only when the stored key is non-null, because null
                    // over the initial null skips this line.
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Email
        {
            get
            {
                return _Email;
            }
            set
            {
                if (_Email != value)
                {
                    OnEmailChanging(value);
                    ReportPropertyChanging("Email");
                    // Email is stored as given, with no address format check in this class.
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                    OnEmailChanged();
                }
            }
        }
        private global::System.String _Email;
        partial void OnEmailChanging(global::System.String value);
        partial void OnEmailChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnUserNameChanging(value);
                    ReportPropertyChanging("UserName");
                    _UserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserName");
                    OnUserNameChanged();
                }
            }
        }
        private global::System.String _UserName;
        partial void OnUserNameChanging(global::System.String value);
        partial void OnUserNameChanged();
    
        /// <summary>
        /// UserExists is three-state: null means unset, which is distinct from false. Readers
        /// should test HasValue before using Value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> UserExists
        {
            get
            {
                return _UserExists;
            }
            set
            {
                // Nullable != is lifted. null versus false counts as different and true versus
                // true as equal, so only real changes reach the hooks.
                if (_UserExists != value)
                {
                    OnUserExistsChanging(value);
                    ReportPropertyChanging("UserExists");
                    // This SetValidValue overload takes no nullable flag and returns its argument,
                    // so null is stored like any other value.
                    _UserExists = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserExists");
                    OnUserExistsChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _UserExists;
        partial void OnUserExistsChanging(Nullable<global::System.Boolean> value);
        partial void OnUserExistsChanged();
    
        /// <summary>
        /// Unlike the other members, this name begins with a lowercase letter. The property name,
        /// the strings passed to ReportPropertyChanging and ReportPropertyChanged, and the hook
        /// names all use that exact spelling and must stay in step if it is renamed.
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
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    // The reported name must match the property name exactly, including the
                    // lowercase first letter, for change notification to refer to the right
                    // member.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Holds null until the factory or a setter assigns a value, so an instance created with
        /// new reports operationResult as null.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    }
}
