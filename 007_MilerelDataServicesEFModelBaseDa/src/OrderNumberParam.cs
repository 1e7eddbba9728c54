/*
 * OrderNumberParam holds a string key, an optional navigation key, an order number and a nullable
 * boolean result, and links to a collection of OrderLine entities through a named Entity Framework
 * relationship. CreateOrderNumberParam builds an instance by running each value through its
 * property setter, so the same comparison, validation and change reporting apply as for later
 * edits. Every scalar setter follows one order: compare with the stored value, report the coming
 * change, store the validated value, then report the completed change. The collection is never
 * kept in a field; each access asks the relationship manager for it.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="OrderNumberParam")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class OrderNumberParam : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderNumberParam object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static OrderNumberParam CreateOrderNumberParam(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Boolean operationResult)
        {
            // The new object starts with every reference and nullable backing field null, which
            // decides what the setters' equality checks do below.
            OrderNumberParam orderNumberParam = new OrderNumberParam();
            // On this fresh object a null InternalKey equals the null field, so the setter body is
            // skipped and SetValidValue never sees it; a non-null key is validated.
            orderNumberParam.InternalKey = InternalKey;
            orderNumberParam.NavigationKey = NavigationKey;
            orderNumberParam.OrderNumber = OrderNumber;
            // The bool argument is lifted to bool? here, so an object made by this factory starts
            // with operationResult true or false, never null.
            orderNumberParam.operationResult = operationResult;
            return orderNumberParam;
        }

        #endregion
        #region Primitive Properties
    
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents, so assigning "K1" over an existing "K1" raises no
                // change reports and leaves the field as it is.
                if (_InternalKey != value)
                {
                    // The changing report goes out before the field is overwritten, while the old
                    // value is still stored; the changed report follows only after the new value
                    // is in place.
                    ReportPropertyChanging("InternalKey");
                    // The false argument tells SetValidValue that null is not allowed, matching
                    // IsNullable=false on the key attribute, so a null replacing a non-null key is
                    // rejected here.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // true allows null, matching IsNullable=true in the attribute, so clearing
                    // NavigationKey is accepted; the flag and the attribute need to change
                    // together.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        private global::System.String _OrderNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }

        /// <summary>
        /// Held as bool? although the factory takes a plain bool, so objects created without the
        /// factory can leave it null.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted comparison on bool?: null against null counts as equal, null against
                // false counts as different, so going from null to false is reported.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The nullable-value overload of SetValidValue takes no nullability flag; the
                    // value is stored as given, null included.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("MultipleOrders")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="OrderLine", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.OrderLine))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "OrderNumberParamMultipleOrdersToOrderLine", "OrderLine")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.OrderLine> MultipleOrders
        {
            // Per the XML attributes above, XML output writes this as a MultipleOrders element
            // holding one OrderLine element per item.
            get
            {
                // The relationship name is the attribute's namespace, a dot and the relationship
                // name, and "OrderLine" is the target role; both must match the attribute exactly
                // or the lookup fails.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.OrderLine>("Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderLine");
            }
            set
            {
                // A null assignment is ignored, so the collection cannot be detached through this
                // setter; a non-null collection is handed to InitializeRelatedCollection under the
                // same relationship and role.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.OrderLine>("Milerel.DataServices.EF.Model.Base.DataModel.OrderNumberParamMultipleOrdersToOrderLine", "OrderLine", value);
                }
            }
        }

        #endregion
    }
}
