#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberBenefitsOutputList")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class GetMemberBenefitsOutputList : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberBenefitsOutputList object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        public static GetMemberBenefitsOutputList CreateGetMemberBenefitsOutputList(global::System.String internalKey, global::System.String navigationKey)
        {
            // A new object starts with every field null. If internalKey is null, the setter's
            // inequality check sees null against null and skips the body, so the null rule is
            // never applied here. Any other key is validated and stored.
            GetMemberBenefitsOutputList getMemberBenefitsOutputList = new GetMemberBenefitsOutputList();
            getMemberBenefitsOutputList.InternalKey = internalKey;
            getMemberBenefitsOutputList.NavigationKey = navigationKey;
            return getMemberBenefitsOutputList;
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
                // Strings compare by value here. Assigning a key equal to the current one, even
                // from a different string instance, skips the notifications and both partial
                // hooks.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or written, so an
                    // implementation sees the old value in the field and the new one as its
                    // argument. If no implementation exists, the partial call is compiled away.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as not nullable, so SetValidValue throws on
                    // null. By then ReportPropertyChanging has already run, but the field keeps
                    // its old value.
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
                    // Passing true lets NavigationKey be reset to null without an exception.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("ProductList"),
         global::System.Xml.Serialization.XmlArrayItem(ElementName="GetMemberBenefitsOutput", Type=typeof(GetMemberBenefitsOutput)),
         global::System.Runtime.Serialization.DataMemberAttribute(), 
         global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutput")]
        public global::System.Data.Objects.DataClasses.EntityCollection<GetMemberBenefitsOutput> ProductList
        {
            get
            {
                // The relationship name and the target role must match the model's association
                // exactly. A mismatch shows up only at run time, when the manager cannot resolve
                // it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberBenefitsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutput");
            }
            set
            {
                // A null assignment is ignored, so setting ProductList to null leaves the existing
                // collection and its items in place. A non-null collection, such as one built by a
                // serializer through this DataMember setter, is attached instead.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberBenefitsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutput", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}

#pragma warning restore 1591
