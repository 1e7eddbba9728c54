/*
 * Response object for the customer-review lookup: a keyed EF entity with a total count, a success
 * flag and a related collection of CustomerReviewItem entities. Scalar setters use the same
 * compare, notify, SetValidValue, notify sequence as the request type. The review list is not a
 * field: the entity's RelationshipManager holds it under a named relationship, and both accessors
 * go through that manager. The XML attributes control how the list is written by XmlSerializer.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetCustomerReviewsOutput")]
    public class GetCustomerReviewsOutput : BusinessEntity
    {
        /// <summary>
        /// Sets only the key, navigation key, count and flag. Because TotalCount and
        /// operationResult arrive as non-nullable values and the fields start null, both always end
        /// up non-null, for example TotalCount 0 and operationResult false. ReviewItems is left to
        /// the relationship manager.
        /// </summary>
        public static GetCustomerReviewsOutput CreateGetCustomerReviewsOutput(string InternalKey, string NavigationKey, global::System.Int32 TotalCount, global::System.Boolean operationResult)
        {
            GetCustomerReviewsOutput getCustomerReviewsOutput = new GetCustomerReviewsOutput();
            getCustomerReviewsOutput.InternalKey = InternalKey;
            getCustomerReviewsOutput.NavigationKey = NavigationKey;
            getCustomerReviewsOutput.TotalCount = TotalCount;
            getCustomerReviewsOutput.operationResult = operationResult;
            return getCustomerReviewsOutput;
        }
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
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
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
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
        private string _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? TotalCount
        {
            get
            {
                return _TotalCount;
            }
            set
            {
                // With lifted comparison, setting TotalCount from null to 0 counts as a change and
                // raises both notifications. A later 0 over 0 is ignored.
                if (_TotalCount != value)
                {
                    ReportPropertyChanging("TotalCount");
                    _TotalCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                }
            }
        }
        private global::System.Int32? _TotalCount;
    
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
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Boolean? _operationResult;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// XmlSerializer writes the collection as a ReviewItems element wrapping one
        /// CustomerReviewItem element per item. SoapIgnore drops the property from SOAP-encoded
        /// output, while DataMember keeps it in data-contract serialization.
        /// </summary>
        [XmlArray("ReviewItems")]
        [XmlArrayItem(ElementName="CustomerReviewItem", Type=typeof(CustomerReviewItem))]
        [DataMemberAttribute()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "CustomerReviewItem")]
        public EntityCollection<CustomerReviewItem> ReviewItems
        {
            get
            {
                // Looks up the collection by full relationship name and target role, so both
                // strings must match the model's association exactly or the lookup fails.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CustomerReviewItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "CustomerReviewItem");
            }
            set
            {
                // A null assignment is ignored and the current collection is kept. A non-null
                // collection is handed to InitializeRelatedCollection, which ties it to this
                // entity under the same relationship and role as the getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CustomerReviewItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetCustomerReviewsOutputReviewItemsToCustomerReviewItem", "CustomerReviewItem", value);
                }
            }
        }

        #endregion
    }
}
