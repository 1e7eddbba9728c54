/*
 * Defines an Entity Framework entity for the result of a credential check. It holds a required
 * InternalKey, an optional NavigationKey, two nullable Boolean flags, IsValidUser and
 * operationResult, and a collection of related MobileBaseProfile entities named Entry. Scalar
 * setters skip equal values and otherwise run a partial Changing hook, ReportPropertyChanging, a
 * validated store, ReportPropertyChanged and a partial Changed hook. Entry has no field of its
 * own; it is the EntityCollection the relationship manager keeps for the named relationship.
 * Warning 1591 is off for the file.
 */
#pragma warning disable 1591

using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// Class for type MobileValidateUserCredentialsOutput
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true), global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileValidateUserCredentialsOutput")]
    public partial class MobileValidateUserCredentialsOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileValidateUserCredentialsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsValidUser">Initial value of the IsValidUser property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileValidateUserCredentialsOutput CreateMobileValidateUserCredentialsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsValidUser, global::System.Boolean operationResult)
        {
            // The factory takes plain Booleans, which convert implicitly to Nullable<bool>, so an
            // object it returns starts with both flags holding a value. Only an object built
            // directly with new starts with them null.
            MobileValidateUserCredentialsOutput mobileValidateUserCredentialsOutput = new MobileValidateUserCredentialsOutput();
            mobileValidateUserCredentialsOutput.InternalKey = InternalKey;
            mobileValidateUserCredentialsOutput.NavigationKey = NavigationKey;
            mobileValidateUserCredentialsOutput.IsValidUser = IsValidUser;
            // Assigned last; a null InternalKey would already have thrown before the flags are
            // set.
            mobileValidateUserCredentialsOutput.operationResult = operationResult;
            return mobileValidateUserCredentialsOutput;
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
                // Equal key strings are skipped, so re-assigning the key sends no reports.
                if (_InternalKey != value)
                {
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes null an error for the key, raised after the changing
                    // report and before the field is written.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing store for the key; only the InternalKey property uses it here.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Without an implementing part of the class, the compiler strips calls to these hooks.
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
                    // The true flag lets the navigation key be cleared.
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
        /// There are no comments for Property IsValidUser in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsValidUser
        {
            get
            {
                return _IsValidUser;
            }
            set
            {
                // Lifted comparison on Nullable<bool>: null and false count as different, so on a
                // new object assigning false still runs the hooks and reports. Null over null, or
                // true over true, does nothing.
                if (_IsValidUser != value)
                {
                    OnIsValidUserChanging(value);
                    ReportPropertyChanging("IsValidUser");
                    // This overload for nullable value types takes no nullability flag and stores
                    // null as given.
                    _IsValidUser = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsValidUser");
                    OnIsValidUserChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsValidUser;
        partial void OnIsValidUserChanging(Nullable<global::System.Boolean> value);
        partial void OnIsValidUserChanged();
    
        /// <summary>
        /// There are no comments for Property operationResult in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Same lifted test as IsValidUser; moving from null to true or false is always
                // reported.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stored like IsValidUser, null included.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for Entry in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileBaseProfile")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileBaseProfile", Type=typeof(Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfile))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute("Entry")]
        public global::System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfile> Entry
        {
            get
            {
                // Returns the live EntityCollection for the Entry relationship and
                // MobileBaseProfile role; it is empty until profiles are added or loaded.
                // XmlSerializer writes it as an element named Entry with MobileBaseProfile items,
                // and SOAP serialization skips it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileBaseProfile");
            }
            set
            {
                // A null assignment is ignored, so the current collection stays. A non-null
                // collection is bound to this entity with InitializeRelatedCollection under the
                // same relationship and role as the getter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileBaseProfile", value);
                }
            }
        }

        #endregion
    
    }
    
    #endregion
    
}

#pragma warning restore 1591
