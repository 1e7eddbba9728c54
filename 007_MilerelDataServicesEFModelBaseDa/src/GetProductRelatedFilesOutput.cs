/*
 * Holds the result of a product related files request as an Entity Framework entity. It has a
 * required key string, a nullable navigation key, a nullable operationResult flag and a
 * ProductRelatedFiles collection. Scalars live in backing fields and are written through setters
 * that change state only on a real difference, reporting the change around each write. The
 * collection has no field; it is obtained from, and initialized through, the entity's relationship
 * manager. Serialization attributes decide how it appears in XML and data contract output.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.Xml.Serialization;
    using System.Runtime.Serialization;
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetProductRelatedFilesOutput")]
    public class GetProductRelatedFilesOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetProductRelatedFilesOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetProductRelatedFilesOutput CreateGetProductRelatedFilesOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // The factory sets only the three scalars. ProductRelatedFiles is not passed in and is
            // reached only through its property.
            GetProductRelatedFilesOutput getProductRelatedFilesOutput = new GetProductRelatedFilesOutput();
            // InternalKey is assigned first, so a null key throws before the other values are set.
            getProductRelatedFilesOutput.InternalKey = InternalKey;
            getProductRelatedFilesOutput.NavigationKey = NavigationKey;
            // operationResult arrives as a plain bool and becomes a non-null bool?. False over the
            // new object's null counts as a change and is stored.
            getProductRelatedFilesOutput.operationResult = operationResult;
            return getProductRelatedFilesOutput;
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
                // Strings equal by content skip the whole update, including both reports.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes a null key throw, in line with IsNullable=false on this
                    // property.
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
        public global::System.Boolean? operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Null and false are different under the lifted !=, so clearing a false result to
                // null is reported.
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
        [XmlArray("ProductRelatedFiles")]
        [XmlArrayItem(ElementName="ProductRelatedFile", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedFile))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "ProductRelatedFile")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedFile> ProductRelatedFiles
        {
            // XmlSerializer writes the collection as a ProductRelatedFiles element holding
            // ProductRelatedFile items. SoapIgnore drops it from SOAP-encoded XML, and DataMember
            // keeps it for data contract serialization.
            get
            {
                // Each read goes to the relationship manager with the relationship and role names
                // from the attribute. The two must agree, or this property and the model metadata
                // point at different ends.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedFile>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "ProductRelatedFile");
            }
            set
            {
                // A null assignment is dropped without effect, so the collection cannot be cleared
                // this way. A non-null collection is passed to InitializeRelatedCollection to
                // become this entity's end of the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedFile>("Milerel.DataServices.EF.Model.Base.DataModel.GetProductRelatedFilesOutputProductRelatedFilesToProductRelatedFile", "ProductRelatedFile", value);
                }
            }
        }

        #endregion
    }
}
