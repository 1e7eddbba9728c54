// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DeleteWebShoppingCartItemsInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class DeleteWebShoppingCartItemsInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new DeleteWebShoppingCartItemsInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="addModOperMasterCustomerId">Initial value of the AddModOperMasterCustomerId property.</param>
        /// <param name="anonymousUserId">Initial value of the AnonymousUserId property.</param>
        public static DeleteWebShoppingCartItemsInput CreateDeleteWebShoppingCartItemsInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String addModOperMasterCustomerId, global::System.String anonymousUserId)
        {
            // Each assignment goes through a setter, so any implemented partial hooks run during
            // construction as well. The Int32 subCustomerId becomes a non-null Nullable<Int32>, so
            // SubCustomerId is always set to a value after this call.
            DeleteWebShoppingCartItemsInput deleteWebShoppingCartItemsInput = new DeleteWebShoppingCartItemsInput();
            deleteWebShoppingCartItemsInput.InternalKey = internalKey;
            deleteWebShoppingCartItemsInput.NavigationKey = navigationKey;
            deleteWebShoppingCartItemsInput.MasterCustomerId = masterCustomerId;
            deleteWebShoppingCartItemsInput.SubCustomerId = subCustomerId;
            deleteWebShoppingCartItemsInput.AddModOperMasterCustomerId = addModOperMasterCustomerId;
            deleteWebShoppingCartItemsInput.AnonymousUserId = anonymousUserId;
            // The Items collection is left empty. The caller adds items after creation.
            return deleteWebShoppingCartItemsInput;
        }
        #endregion
        #region Properties
        
        /// <summary>
        /// No Metadata Documentation available.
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
                // If both the current key and the new value are null, the test is false and no
                // hook, report or null check runs.
                if (_InternalKey != value)
                {
                    // The partial hook sees the proposed value before anything is reported or
                    // stored. If no part of the class defines OninternalKeyChanging, the language
                    // removes this call along with its argument expression.
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // A null key that reaches this point is rejected here. The "changing" report
                    // has already gone out, and OninternalKeyChanged is skipped.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // This hook runs only after the new value is stored and the "changed" report
                    // is sent, so it reads the updated property.
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// These bodyless partial declarations are the extension points. A method body written
        /// elsewhere in the partial class activates them without editing this setter.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    // NavigationKey accepts null, so the hooks for it may receive a null value.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId and AnonymousUserId are separate nullable strings. Nothing
                    // here requires exactly one of them to be set.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The lifted comparison on Nullable<Int32> treats null and null as equal. Clearing
                // an already-null SubCustomerId therefore skips both hooks.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The nullable overload stores the value unchanged, null included, with no
                    // range check.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddModOperMasterCustomerId
        {
            get
            {
                return _AddModOperMasterCustomerId;
            }
            set
            {
                if (_AddModOperMasterCustomerId != value)
                {
                    OnAddModOperMasterCustomerIdChanging(value);
                    ReportPropertyChanging("AddModOperMasterCustomerId");
                    // A null or empty operator id is stored as given.
                    _AddModOperMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddModOperMasterCustomerId");
                    OnAddModOperMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _AddModOperMasterCustomerId;
        partial void OnAddModOperMasterCustomerIdChanging(global::System.String value);
        partial void OnAddModOperMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnonymousUserId
        {
            get
            {
                return _AnonymousUserId;
            }
            set
            {
                if (_AnonymousUserId != value)
                {
                    OnAnonymousUserIdChanging(value);
                    ReportPropertyChanging("AnonymousUserId");
                    _AnonymousUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserId");
                    OnAnonymousUserIdChanged();
                }
            }
        }
        private global::System.String _AnonymousUserId;
        partial void OnAnonymousUserIdChanging(global::System.String value);
        partial void OnAnonymousUserIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Items")]
        [XmlArrayItem(ElementName="DeleteWebShoppingCartItemInput", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.DeleteWebShoppingCartItemInput))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemInput")]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.DeleteWebShoppingCartItemInput> Items
        {
            // The getter returns the relationship manager's collection for this relationship and
            // role, not a field. Additions and removals made through it change the relationship
            // directly.
            get
            {
                // XmlArray and XmlArrayItem make XML serialization write this collection as an
                // "Items" element holding one DeleteWebShoppingCartItemInput element per entry.
                // SoapIgnore leaves it out of SOAP serialization.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.DeleteWebShoppingCartItemInput>("Milerel.DataServices.EF.Model.Base.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemInput");
            }
            set
            {
                // Null is ignored and the current collection is kept. Only a non-null collection
                // is passed to InitializeRelatedCollection, which serializers rely on when
                // restoring the object.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.DeleteWebShoppingCartItemInput>("Milerel.DataServices.EF.Model.Base.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemInput", value);
                }
            }
        }
        #endregion
    }
}
