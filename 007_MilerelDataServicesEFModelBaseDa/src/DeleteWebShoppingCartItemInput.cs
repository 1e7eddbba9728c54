/*
 * Holds one item to delete from a web shopping cart, identified by a nullable
 * WebShoppingCartItemId, as an Entity Framework entity keyed by InternalKey. Unlike the
 * scalar-only delete inputs, it also takes part in a model relationship: Items and ItemsReference
 * reach the same related DeleteWebShoppingCartItemsInput through the entity's RelationshipManager,
 * so setting one changes what the other shows. Scalar setters follow the guarded hook, report,
 * store, report, hook sequence, and the factory uses them to fill the scalar properties only.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DeleteWebShoppingCartItemInput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class DeleteWebShoppingCartItemInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DeleteWebShoppingCartItemInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="WebShoppingCartItemId">Initial value of the WebShoppingCartItemId property.</param>
        public static DeleteWebShoppingCartItemInput CreateDeleteWebShoppingCartItemInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 WebShoppingCartItemId)
        {
            // Nullable id and string fields start as null; the factory's Int64 argument always
            // differs from null, so it always runs the id setter, even for 0.
            DeleteWebShoppingCartItemInput deleteWebShoppingCartItemInput = new DeleteWebShoppingCartItemInput();
            // A null InternalKey is accepted silently, since the guard sees no change and skips
            // the non-nullable check.
            deleteWebShoppingCartItemInput.InternalKey = InternalKey;
            deleteWebShoppingCartItemInput.NavigationKey = NavigationKey;
            deleteWebShoppingCartItemInput.WebShoppingCartItemId = WebShoppingCartItemId;
            return deleteWebShoppingCartItemInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// InternalKey is the entity key and is non-nullable in the model.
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
                    // A false flag makes SetValidValue throw a ConstraintException for null, once
                    // a non-null key is in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Hooks without a body elsewhere in the partial class are dropped along with their calls.
        /// </summary>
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
                    // Null NavigationKey is allowed.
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
        /// The id may be null when the object is built directly; only the factory guarantees a
        /// value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> WebShoppingCartItemId
        {
            get
            {
                return _WebShoppingCartItemId;
            }
            set
            {
                // Lifted comparison: null to 0 is a change, while 7 to 7 is not.
                if (_WebShoppingCartItemId != value)
                {
                    OnWebShoppingCartItemIdChanging(value);
                    ReportPropertyChanging("WebShoppingCartItemId");
                    _WebShoppingCartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebShoppingCartItemId");
                    OnWebShoppingCartItemIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _WebShoppingCartItemId;
        partial void OnWebShoppingCartItemIdChanging(Nullable<global::System.Int64> value);
        partial void OnWebShoppingCartItemIdChanged();
    
        #endregion
    
        #region Navigation Properties
        /// <summary>
        /// The related object is excluded from XML and SOAP serialization but still included in the
        /// data contract.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemsInput")]
        public DeleteWebShoppingCartItemsInput Items
        {
            get
            {
                // The relationship and role names must match the model exactly; the same strings
                // appear in all three accessors, so they must be changed together.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DeleteWebShoppingCartItemsInput>("Milerel.DataServices.EF.Model.Base.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemsInput").Value;
            }
            // Assigning Value on the reference links this item to the given collection object, and
            // assigning null unlinks it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DeleteWebShoppingCartItemsInput>("Milerel.DataServices.EF.Model.Base.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemsInput").Value = value;
            }
        }

        /// <summary>
        /// The reference object itself is serialized and hidden from property-browsing designers,
        /// and it gives access to the relationship beyond its Value.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<DeleteWebShoppingCartItemsInput> ItemsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<DeleteWebShoppingCartItemsInput>("Milerel.DataServices.EF.Model.Base.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemsInput");
            }
            set
            {
                // A null assignment is ignored, so the current reference stays in place; a
                // non-null one is installed through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<DeleteWebShoppingCartItemsInput>("Milerel.DataServices.EF.Model.Base.DataModel.DeleteWebShoppingCartItemsInputItemsToDeleteWebShoppingCartItemInput", "DeleteWebShoppingCartItemsInput", value);
                }
            }
        }

        #endregion

    }
}
