/*
 * Defines an Entity Framework entity holding the input to a credential check: a required
 * InternalKey plus optional NavigationKey, UserName and Password strings. It has no navigation
 * properties, so its whole state is these four fields. Each is changed only through a setter that
 * skips equal values and otherwise runs a partial Changing hook, ReportPropertyChanging, a
 * validated store, ReportPropertyChanged and a partial Changed hook. Warning 1591 is suppressed
 * for the file.
 */
#pragma warning disable 1591

using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// Class for type MobileValidateUserCredentialsInput
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true), global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileValidateUserCredentialsInput")]
    public partial class MobileValidateUserCredentialsInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileValidateUserCredentialsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="UserName">Initial value of the UserName property.</param>
        /// <param name="Password">Initial value of the Password property.</param>
        public static MobileValidateUserCredentialsInput CreateMobileValidateUserCredentialsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String UserName, global::System.String Password)
        {
            // The setters are used rather than the fields, so InternalKey is checked first and a
            // null key throws before UserName or Password are assigned. Null optional arguments
            // skip their setters, because a new object already holds null.
            MobileValidateUserCredentialsInput mobileValidateUserCredentialsInput = new MobileValidateUserCredentialsInput();
            mobileValidateUserCredentialsInput.InternalKey = InternalKey;
            mobileValidateUserCredentialsInput.NavigationKey = NavigationKey;
            mobileValidateUserCredentialsInput.UserName = UserName;
            mobileValidateUserCredentialsInput.Password = Password;
            return mobileValidateUserCredentialsInput;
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
                // Value comparison on strings: re-assigning the current key raises no hooks and no
                // change reports.
                if (_InternalKey != value)
                {
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag forbids null for the key, so SetValidValue throws and the
                    // field stays as it was.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key, read and written only through InternalKey here.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Hooks declared without bodies; calls to them are removed by the compiler unless another
        /// part of the class implements them.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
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
                    // The true flag lets NavigationKey be set to null.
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
        /// There are no comments for Property UserName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserName
        {
            get
            {
                return _UserName;
            }
            set
            {
                // Re-assigning the same user name does nothing; a different one, including null in
                // place of text, is reported.
                if (_UserName != value)
                {
                    OnUserNameChanging(value);
                    ReportPropertyChanging("UserName");
                    // Nullable store, in line with IsNullable=true on the attribute.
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
        /// There are no comments for Property Password in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Password
        {
            get
            {
                return _Password;
            }
            set
            {
                // Same guard as the other strings: only a differing value reaches the hooks and
                // the tracker.
                if (_Password != value)
                {
                    // Runs before the change is reported. If an implementation of this hook
                    // throws, the stored value and the tracker are both left unchanged.
                    OnPasswordChanging(value);
                    ReportPropertyChanging("Password");
                    // Null is accepted here, as for the other optional strings.
                    _Password = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Password");
                    OnPasswordChanged();
                }
            }
        }
        private global::System.String _Password;
        partial void OnPasswordChanging(global::System.String value);
        partial void OnPasswordChanged();

        #endregion

    
    }
    
    #endregion
    
}

#pragma warning restore 1591
