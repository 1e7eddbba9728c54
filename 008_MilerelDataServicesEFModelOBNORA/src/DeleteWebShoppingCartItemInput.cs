/*
 * Defines DeleteWebShoppingCartItemInput, a serializable entity-model type with a string entity
 * key, an optional navigation key and a nullable long cart-item id, plus a link to one
 * DeleteWebShoppingCartItemsInput. Scalar values pass through guarded setters that validate,
 * report the change and call partial hooks, and the factory uses those same setters. The link is
 * not kept in a field: Items and ItemsReference each ask the relationship manager, by relationship
 * name and role, for the same EntityReference on every access, so a change made through one is
 * seen through the other.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts
    
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="DeleteWebShoppingCartItemInput")]
    public partial class DeleteWebShoppingCartItemInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteWebShoppingCartItemInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="webShoppingCartItemId">Initial value of the WebShoppingCartItemId property.</param>
        public static DeleteWebShoppingCartItemInput CreateDeleteWebShoppingCartItemInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 webShoppingCartItemId)
        {
            // The new instance has null strings, a null item id and no related parent.
            DeleteWebShoppingCartItemInput deleteWebShoppingCartItemInput = new DeleteWebShoppingCartItemInput();
            // A null key matches the starting null and is not checked at creation.
            deleteWebShoppingCartItemInput.InternalKey = internalKey;
            deleteWebShoppingCartItemInput.NavigationKey = navigationKey;
            // The long argument becomes a nullable value that always differs from the starting
            // null, so the factory always stores an id, even 0.
            deleteWebShoppingCartItemInput.WebShoppingCartItemId = webShoppingCartItemId;
            return deleteWebShoppingCartItemInput;
        }
        #endregion
        #region Primitive Properties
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // False flag, so a null key is refused with ConstraintException.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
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
                    // True flag, so a null navigation key is accepted.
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
        public global::System.Nullable<global::System.Int64> WebShoppingCartItemId
        {
            get
            {
                return _WebShoppingCartItemId;
            }
            set
            {
                // Lifted comparison: null against 0 is a change, but null against null is not.
                if (_WebShoppingCartItemId != value)
                {
                    OnWebShoppingCartItemIdChanging(value);
                    ReportPropertyChanging("WebShoppingCartItemId");
                    // The nullable overload stores null or any long without checks.
                    _WebShoppingCartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebShoppingCartItemId");
                    OnWebShoppingCartItemIdChanged();
                }
            }
        }
        /// <summary>
        /// The only path back to null is a direct setter call, because the factory always supplies
        /// a value.
        /// </summary>
        private Nullable<global::System.Int64> _WebShoppingCartItemId;
        partial void OnWebShoppingCartItemIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnWebShoppingCartItemIdChanged();

        #endregion

    
        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemsInput")]
        public DeleteWebShoppingCartItemsInput Items
        {
            // The relationship name used here must match the one in ItemsReference and, split into
            // namespace and short name, the one in the attribute above. XmlIgnore and SoapIgnore
            // keep this property out of XML and SOAP output, but DataMember still includes it in
            // data contract serialization.
            get
            {
                // Value returns the attached DeleteWebShoppingCartItemsInput, or null when no
                // related object is present.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DeleteWebShoppingCartItemsInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemsInput").Value;
            }
            // Setting Value replaces any earlier link, and assigning null removes it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DeleteWebShoppingCartItemsInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemsInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<DeleteWebShoppingCartItemsInput> ItemsReference
        {
            // Exposes the EntityReference itself, which offers members beyond Value such as Load,
            // and Browsable(false) hides it from designer property grids.
            get
            {
                // Returns the same reference object that Items reads and writes through.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DeleteWebShoppingCartItemsInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemsInput");
            }
            set
            {
                // A null argument is ignored, so this setter cannot detach the link. A non-null
                // reference, such as one rebuilt by data contract deserialization since this is a
                // DataMember, is installed under the same relationship name and role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<DeleteWebShoppingCartItemsInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemsInput", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
}
