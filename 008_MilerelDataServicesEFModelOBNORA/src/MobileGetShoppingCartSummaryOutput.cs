/*
 * Defines an Entity Framework entity with a string key, an optional string, one optional flag and
 * a collection of related MobileShoppingCartItem entities reached through a named relationship.
 * The static factory sets the three scalar properties through their setters. Each setter skips
 * equal values and otherwise reports the change as starting, stores through
 * StructuralObject.SetValidValue and reports it as finished. The item collection lives in the
 * relationship manager rather than in a field, and both of its accessors address it with the same
 * relationship and role names. The class attributes enable data contract, XML and binary
 * serialization, with items written under a named XML array.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects.DataClasses;
using System.Data.Objects;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract (IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetShoppingCartSummaryOutput")]
    public class MobileGetShoppingCartSummaryOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetShoppingCartSummaryOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetShoppingCartSummaryOutput CreateMobileGetShoppingCartSummaryOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // operationResult is a non-nullable parameter, so an instance built here always holds
            // true or false, never null. The item collection is left as the relationship manager
            // supplies it.
            MobileGetShoppingCartSummaryOutput mobileGetShoppingCartSummaryOutput = new MobileGetShoppingCartSummaryOutput();
            mobileGetShoppingCartSummaryOutput.InternalKey = InternalKey;
            mobileGetShoppingCartSummaryOutput.NavigationKey = NavigationKey;
            mobileGetShoppingCartSummaryOutput.operationResult = operationResult;
            return mobileGetShoppingCartSummaryOutput;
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
                    ReportPropertyChanging("InternalKey");
                    // False makes SetValidValue throw ConstraintException if null replaces an
                    // existing key. A null key on a fresh object never gets here, because the
                    // null-to-null compare fails.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Null equals null and differs from both true and false, so only real transitions
                // raise notifications.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="MobileShoppingCartItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileShoppingCartItem))]
        [XmlArray("ShoppingCartItems")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetShoppingCartSummaryOutputShoppingCartItemsToMobileShoppingCartItem", "MobileShoppingCartItem")]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileShoppingCartItem> ShoppingCartItems
        {
            get
            {
                // The relationship name and the MobileShoppingCartItem role must match the EDM
                // association. Each read asks the relationship manager, so there is no backing
                // field.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileShoppingCartItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetShoppingCartSummaryOutputShoppingCartItemsToMobileShoppingCartItem", "MobileShoppingCartItem");
            }
            set
            {
                // A null assignment is ignored and the existing collection stays. A non-null one
                // is given to the relationship manager for this role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileShoppingCartItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetShoppingCartSummaryOutputShoppingCartItemsToMobileShoppingCartItem", "MobileShoppingCartItem", value);
                }
            }
        }
        #endregion
    }
    
    #endregion
    
}
