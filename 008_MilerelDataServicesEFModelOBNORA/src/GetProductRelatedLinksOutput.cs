/*
 * Represents the result of fetching a product's related links as an Entity Framework entity: a
 * string key, an optional navigation string, a nullable success flag and a collection of
 * ProductRelatedLink entities held by the relationship manager. Each scalar setter ignores a value
 * equal to the stored one. Otherwise it wraps the assignment in the inherited changing and changed
 * notifications and passes the value through StructuralObject.SetValidValue. The static factory
 * fills the three scalars through those same setters. Serialization attributes expose the members
 * to binary, data-contract and XML serializers, and the links are written as a named XML array.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetProductRelatedLinksOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetProductRelatedLinksOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetProductRelatedLinksOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetProductRelatedLinksOutput CreateGetProductRelatedLinksOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // The factory assigns through the setters instead of the fields, so a null InternalKey
            // throws from SetValidValue before NavigationKey or operationResult are touched, and
            // no half-built object is returned.
            GetProductRelatedLinksOutput getProductRelatedLinksOutput = new GetProductRelatedLinksOutput();
            getProductRelatedLinksOutput.InternalKey = InternalKey;
            getProductRelatedLinksOutput.NavigationKey = NavigationKey;
            // The Boolean argument converts to Nullable<bool>, so an instance from this factory
            // always has a true or false result; null is reachable only by setting the property
            // directly.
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
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning "A1" over an existing "A1"
                // returns at once and no change notification is raised.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False as the nullability flag makes SetValidValue throw on null, so the
                    // entity key can never be cleared through this setter.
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
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted comparison counts null and false as different, so moving the flag
                // from null to false still raises both notifications.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion
		
	    #region Navigation Properties
        
        /// <summary>
        /// Both accessors address the relationship by the attribute's relationship name prefixed
        /// with the model namespace, and by the ProductRelatedLink role. The strings in the getter,
        /// the setter and the attribute must match exactly, or the relationship manager looks up a
        /// different or missing relationship.
        /// </summary>
        [DataMemberAttribute()]
        [XmlArray(ElementName = "ProductRelatedLinks")]
        [XmlArrayItem(ElementName = "ProductRelatedLink", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedLink))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "ProductRelatedLink")]
        [SoapIgnore()]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedLink> ProductRelatedLinks
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedLink>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "ProductRelatedLink");
            }
            set
            {
                // A null value is ignored and the current collection stays. A non-null one is
                // registered with the relationship manager for this relationship and role, so
                // later reads of the property return that instance.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedLink>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetProductRelatedLinksOutputProductRelatedLinksToProductRelatedLink", "ProductRelatedLink", value);
                }
            }
        }

        #endregion
    }
}

#pragma warning restore 1591
