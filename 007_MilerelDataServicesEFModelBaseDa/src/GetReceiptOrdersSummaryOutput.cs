/*
 * Holds the result of a receipt order-summary lookup as an Entity Framework object-layer entity: a
 * required string key, an optional navigation key and a collection of
 * ShoppingCartOrderSummaryOutput entities reached through a named relationship. The static factory
 * assigns both keys through their setters, so a null key throws there; the collection is not a
 * factory argument. Scalar setters skip equal values and otherwise report, validate, store and
 * report again; the collection is kept by the relationship manager rather than in a field.
 * Attributes mark the type for binary, data-contract and XML serialization.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetReceiptOrdersSummaryOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetReceiptOrdersSummaryOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetReceiptOrdersSummaryOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        public static GetReceiptOrdersSummaryOutput CreateGetReceiptOrdersSummaryOutput(global::System.String internalKey, global::System.String navigationKey)
        {
            // Only the two keys are set here; the summary list is reached later through the
            // relationship manager.
            GetReceiptOrdersSummaryOutput getReceiptOrdersSummaryOutput = new GetReceiptOrdersSummaryOutput();
            getReceiptOrdersSummaryOutput.InternalKey = internalKey;
            getReceiptOrdersSummaryOutput.NavigationKey = navigationKey;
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
                // Null only on an instance made with new and never assigned.
                return _InternalKey;
            }
            set
            {
                // Equal strings are skipped without notifications.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null, after the changing
                    // notification has gone out.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true accepts null, so the navigation key can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("OrderSummaryList")]
        [XmlArrayItem("ShoppingCartOrderSummaryOutput", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "ShoppingCartOrderSummaryOutput")]
        [DataMemberAttribute()]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput> OrderSummaryList
        {
            get
            {
                // Reads the collection by relationship name and target role each time; the name is
                // the attribute's namespace, a dot and its relationship name, e.g.
                // "Milerel.DataServices.EF.Model.Base.DataModel" + "." +
                // "GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput",
                // so both must change together.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "ShoppingCartOrderSummaryOutput");
            }
            set
            {
                // A null assignment is silently ignored; a non-null collection is attached under
                // the same relationship name and role the getter reads.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "ShoppingCartOrderSummaryOutput", value);
                }
            }
        }

        #endregion
    }
}
