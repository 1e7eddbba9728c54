/*
 * Holds the result of a product related-links lookup as an Entity Framework object-layer entity: a
 * required string key, an optional navigation key, a nullable success flag and a collection of
 * ProductRelatedLink entities reached through a named relationship. The static factory builds an
 * instance by sending each value through the property setters, so the same checks and change
 * notifications run as for any later assignment. Each scalar setter compares against the stored
 * value, reports the change as pending, validates and stores the value, then reports it done. The
 * link collection is kept by the relationship manager rather than in a field, and attributes mark
 * the type for binary, data-contract and XML serialization.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetProductRelatedLinksOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetProductRelatedLinksOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetProductRelatedLinksOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetProductRelatedLinksOutput CreateGetProductRelatedLinksOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean operationResult)
        {
            // Every assignment below runs through a setter, so a null internalKey throws inside
            // SetValidValue before any instance is returned; the bool operationResult is widened
            // to bool?, so an object built here never has a null flag.
            GetProductRelatedLinksOutput getProductRelatedLinksOutput = new GetProductRelatedLinksOutput();
            getProductRelatedLinksOutput.InternalKey = internalKey;
            getProductRelatedLinksOutput.NavigationKey = navigationKey;
            getProductRelatedLinksOutput.operationResult = operationResult;
            return getProductRelatedLinksOutput;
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
            // Yields null only on an instance made with new and never assigned, because the setter
            // refuses null.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string raises no
                // notifications and leaves the field untouched.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw for null; by then the changing
                    // notification above has already been raised, but the changed one below is
                    // not.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it is written only by the setter, after validation.
        /// </summary>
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
                    // Passing true lets null through, so the navigation key can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted comparison on bool?: null against null counts as equal and raises
                // nothing, while null against false counts as a change.
                if (_operationResult != value)
                {
                    // The name string must match the property name exactly, lower-case first
                    // letter included, for the notifications to refer to this property.
                    this.ReportPropertyChanging("operationResult");
                    // For a nullable value type SetValidValue hands the value back unchanged, so
                    // null, true and false are all stored.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Boolean? _operationResult;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("ProductRelatedLinks")]
        [XmlArrayItem("ProductRelatedLink", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedLink))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "ProductRelatedLink")]
        [DataMemberAttribute()]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedLink> ProductRelatedLinks
        {
            get
            {
                // Looks up the collection by relationship name and target role on every read; the
                // full name is the attribute's namespace, a dot, and its relationship name, e.g.
                // "Milerel.DataServices.EF.Model.Base.DataModel" + "." +
                // "GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", so
                // renaming one requires renaming the other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedLink>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "ProductRelatedLink");
            }
            set
            {
                // A null assignment is silently ignored and the current collection stays; a
                // non-null one is attached under the same relationship name and role the getter
                // reads.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedLink>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "ProductRelatedLink", value);
                }
            }
        }

        #endregion
    }
}
