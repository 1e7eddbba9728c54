/*
 * Models the response to a member directory detail lookup. It carries key strings, an error
 * message and code, a nullable operationResult flag and a Sections collection of
 * GetMemberDirectoryDetailSection items. The factory fills every scalar through its setter, so
 * each value is checked and reported exactly as a later edit would be. Sections keeps no field of
 * its own and is looked up by relationship name on every access, as the other navigation
 * properties in these types are. DataContract with IsReference=true lets a serializer write shared
 * objects in the graph once, as references rather than repeated copies.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectoryDetailOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class GetMemberDirectoryDetailOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberDirectoryDetailOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="errorMessage">Initial value of the ErrorMessage property.</param>
        /// <param name="errorCode">Initial value of the ErrorCode property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMemberDirectoryDetailOutput CreateGetMemberDirectoryDetailOutput(global::System.String internalKey, global::System.String navigationKey, global::System.String errorMessage, global::System.String errorCode, global::System.Boolean operationResult)
        {
            // ErrorMessage and ErrorCode are nullable, so passing null for either is accepted; on
            // a fresh object it is simply a no-op. operationResult comes in as a plain Boolean, so
            // it always starts set to true or false, never null.
            GetMemberDirectoryDetailOutput getMemberDirectoryDetailOutput = new GetMemberDirectoryDetailOutput();
            getMemberDirectoryDetailOutput.InternalKey = internalKey;
            getMemberDirectoryDetailOutput.NavigationKey = navigationKey;
            getMemberDirectoryDetailOutput.ErrorMessage = errorMessage;
            getMemberDirectoryDetailOutput.ErrorCode = errorCode;
            // No Name is given on its DataMemberAttribute, so operationResult also appears with
            // this lower-case spelling in data-contract output.
            getMemberDirectoryDetailOutput.operationResult = operationResult;
            return getMemberDirectoryDetailOutput;
        }
        #endregion
        #region Simple Properties
        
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // For the key, validation runs between the two change reports. A null value
                    // makes SetValidValue throw, and the field keeps its previous key.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ErrorMessage
        {
            get
            {
                return _ErrorMessage;
            }
            set
            {
                // Each string setter returns early on an equal value. Writing the same error text
                // twice raises the change reports and hooks only the first time.
                if (_ErrorMessage != value)
                {
                    OnErrorMessageChanging(value);
                    ReportPropertyChanging("ErrorMessage");
                    // Passing true allows ErrorMessage to be reset to null, for example when the
                    // same object is reused for a later result.
                    _ErrorMessage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                    OnErrorMessageChanged();
                }
            }
        }
        private global::System.String _ErrorMessage;
        partial void OnErrorMessageChanging(global::System.String value);
        partial void OnErrorMessageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ErrorCode
        {
            get
            {
                return _ErrorCode;
            }
            set
            {
                if (_ErrorCode != value)
                {
                    OnErrorCodeChanging(value);
                    ReportPropertyChanging("ErrorCode");
                    // ErrorCode is held as text, so no numeric range applies and a code with
                    // leading zeros stays as given. The true argument allows null.
                    _ErrorCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorCode");
                    OnErrorCodeChanged();
                }
            }
        }
        private global::System.String _ErrorCode;
        partial void OnErrorCodeChanging(global::System.String value);
        partial void OnErrorCodeChanged();
    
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
                // For the nullable flag, lifted comparison decides what counts as a change. false
                // to null, null to true and true to false each run the update; null to null and
                // true to true do not.
                if (_operationResult != value)
                {
                    // The hook keeps the property's lower-case spelling, so a partial
                    // implementation must be named OnoperationResultChanging exactly to be bound.
                    // Otherwise the call compiles away.
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The nullable overload returns its argument as is, so all three states are
                    // stored: true, false and null.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("Sections"),
         global::System.Xml.Serialization.XmlArrayItem(ElementName="GetMemberDirectoryDetailSection", Type=typeof(GetMemberDirectoryDetailSection)),
         global::System.Runtime.Serialization.DataMemberAttribute(), 
         global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailSection")]
        public global::System.Data.Objects.DataClasses.EntityCollection<GetMemberDirectoryDetailSection> Sections
        {
            get
            {
                // The role passed is the target end, GetMemberDirectoryDetailSection. Items added
                // to the returned collection are tracked by the relationship manager under this
                // relationship for this object.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailSection");
            }
            set
            {
                // A null value is dropped, so this setter cannot clear Sections; removing items
                // has to go through the collection itself.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectoryDetailSection>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailSection", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}

#pragma warning restore 1591
