/*
 * Models the request for a member directory detail lookup: two key strings, a nullable DirectoryId
 * and a Params collection of GetMemberDirectoryDetailParam items. Each scalar lives in a private
 * field and changes only through its setter. The setter compares the values, calls the Changing
 * hook, reports the change, validates, stores, reports again and calls the Changed hook, in that
 * order. Params is looked up through the relationship manager on every read. Each
 * GetMemberDirectoryDetailParam points back to this object through the same relationship name, so
 * the input's collection and the param's Params property are the two ends of one association.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectoryDetailInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class GetMemberDirectoryDetailInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberDirectoryDetailInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="directoryId">Initial value of the DirectoryId property.</param>
        public static GetMemberDirectoryDetailInput CreateGetMemberDirectoryDetailInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 directoryId)
        {
            // The factory takes a plain Int32, which converts to the nullable property type, so an
            // object built here always starts with a DirectoryId value. Only a later null
            // assignment clears it. A null internalKey passes unchecked, for the same reason as in
            // the other factories: the fresh field is already null.
            GetMemberDirectoryDetailInput getMemberDirectoryDetailInput = new GetMemberDirectoryDetailInput();
            getMemberDirectoryDetailInput.InternalKey = internalKey;
            getMemberDirectoryDetailInput.NavigationKey = navigationKey;
            getMemberDirectoryDetailInput.DirectoryId = directoryId;
            return getMemberDirectoryDetailInput;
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
                // String inequality is by value, so assigning an equal string from another
                // instance does not count as a change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument rejects null: SetValidValue throws after
                    // ReportPropertyChanging has run, so listeners have been told of a change that
                    // is never stored.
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
        public global::System.Nullable<global::System.Int32> DirectoryId
        {
            get
            {
                return _DirectoryId;
            }
            set
            {
                // The lifted inequality treats null against null as equal and null against any
                // number as different. Clearing an unset DirectoryId does nothing, while 5 to
                // null, null to 5 or 5 to 6 runs the full update.
                if (_DirectoryId != value)
                {
                    OnDirectoryIdChanging(value);
                    ReportPropertyChanging("DirectoryId");
                    // The nullable overload of SetValidValue hands the value back unchanged, so
                    // null is stored here as IsNullable=true allows.
                    _DirectoryId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DirectoryId");
                    OnDirectoryIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _DirectoryId;
        partial void OnDirectoryIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnDirectoryIdChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("Params"),
         global::System.Xml.Serialization.XmlArrayItem(ElementName="GetMemberDirectoryDetailParam", Type=typeof(GetMemberDirectoryDetailParam)),
         global::System.Runtime.Serialization.DataMemberAttribute(), 
         global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailParam")]
        public global::System.Data.Objects.DataClasses.EntityCollection<GetMemberDirectoryDetailParam> Params
        {
            get
            {
                // This property and GetMemberDirectoryDetailParam.Params use the same relationship
                // name; this end reads the role named after the param type. Changing the string on
                // one side only breaks the link between them at run time.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectoryDetailParam>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailParam");
            }
            set
            {
                // Null is ignored, so this setter cannot clear Params, and the relationship keeps
                // its current collection. A non-null collection, for example one supplied by a
                // serializer through this DataMember setter, is attached with
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectoryDetailParam>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailParam", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}

#pragma warning restore 1591
