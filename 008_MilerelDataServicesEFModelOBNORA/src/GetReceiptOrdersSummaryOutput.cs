/*
 * Represents the result of a receipt order summary as an Entity Framework entity: a string key, an
 * optional navigation string and a collection of ShoppingCartOrderSummaryOutput entities kept by
 * the relationship manager. The two scalar setters skip equal values and report changes around
 * each store. The collection is not held in a field; it is fetched from and registered with the
 * relationship manager. The factory sets only the scalars, and the collection is reached through
 * its property.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Imports
    
    using System;
    using System.Data.Objects.DataClasses;
    using System.Data.Objects;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetReceiptOrdersSummaryOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetReceiptOrdersSummaryOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetReceiptOrdersSummaryOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        public static GetReceiptOrdersSummaryOutput CreateGetReceiptOrdersSummaryOutput(global::System.String InternalKey, global::System.String NavigationKey)
        {
            // Only the key and the navigation string are set; the summary list needs no setup
            // because the relationship manager supplies it on first read.
            GetReceiptOrdersSummaryOutput getReceiptOrdersSummaryOutput = new GetReceiptOrdersSummaryOutput();
            // A null key throws here from the key setter, so no instance is returned.
            getReceiptOrdersSummaryOutput.InternalKey = InternalKey;
            getReceiptOrdersSummaryOutput.NavigationKey = NavigationKey;
            return getReceiptOrdersSummaryOutput;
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
                // The comparison is by contents, so an identical key string produces no change
                // notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false flag rejects null, which keeps the entity key filled.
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

        #endregion
		
	    #region Navigation Properties
        
        /// <summary>
        /// The XML serializer writes the summary list as an OrderSummaryList element containing
        /// ShoppingCartOrderSummaryOutput items. The relationship and role names in these
        /// attributes must match the strings in both accessors.
        /// </summary>
        [DataMemberAttribute()]
        [XmlArray(ElementName = "OrderSummaryList")]
        [XmlArrayItem(ElementName = "ShoppingCartOrderSummaryOutput", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "ShoppingCartOrderSummaryOutput")]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput> OrderSummaryList
        {
            get
            {
                // The relationship name passed here is the attribute's name prefixed with the
                // model namespace. The manager returns the collection for that relationship and
                // creates it on first use, so items are added to it rather than assigned.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "ShoppingCartOrderSummaryOutput");
            }
            set
            {
                // Setting null leaves the current collection in place. A non-null value becomes
                // the collection for this relationship and role, and later reads return it.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "ShoppingCartOrderSummaryOutput", value);
                }
            }
        }

        #endregion
    }
}

#pragma warning restore 1591
