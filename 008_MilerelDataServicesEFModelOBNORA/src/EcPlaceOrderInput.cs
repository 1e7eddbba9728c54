/*
 * Models the input of an order placement as an entity: a key, a navigation key, a customer id, a
 * transaction id and batch text, all strings, plus the collection of ECPlaceOrderLineDetail lines.
 * Each scalar setter skips equal values. Otherwise it validates with
 * StructuralObject.SetValidValue between the inherited changing and changed notifications. The
 * lines are kept by the relationship manager under
 * EcPlaceOrderInputOrderLineDetailsToECPlaceOrderLineDetail, and each ECPlaceOrderLineDetail
 * exposes the other end of that relationship as its OrderLineDetails reference. The order and its
 * lines are therefore joined through one shared relationship, not through fields on either side.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="EcPlaceOrderInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class EcPlaceOrderInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new EcPlaceOrderInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="TransactionId">Initial value of the TransactionId property.</param>
        /// <param name="BatchInfo">Initial value of the BatchInfo property.</param>
        public static EcPlaceOrderInput CreateEcPlaceOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.String TransactionId, global::System.String BatchInfo)
        {
            // All five arguments are strings, and only InternalKey rejects null. The line
            // collection is not filled here; lines are added afterwards through OrderLineDetails.
            EcPlaceOrderInput ecPlaceOrderInput = new EcPlaceOrderInput();
            ecPlaceOrderInput.InternalKey = InternalKey;
            ecPlaceOrderInput.NavigationKey = NavigationKey;
            ecPlaceOrderInput.MasterCustomerId = MasterCustomerId;
            ecPlaceOrderInput.TransactionId = TransactionId;
            ecPlaceOrderInput.BatchInfo = BatchInfo;
            return ecPlaceOrderInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    // A null key throws inside StructuralObject.SetValidValue, so the field keeps
                    // its earlier value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // NavigationKey may be null, since it is validated with nullability allowed.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    // The customer id is held as free text; this setter checks neither format nor
                    // length and accepts null.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TransactionId
        {
            get
            {
                return _TransactionId;
            }
            set
            {
                if (_TransactionId != value)
                {
                    ReportPropertyChanging("TransactionId");
                    // TransactionId is treated the same way: any string or null is stored, and
                    // equal strings cause no notification.
                    _TransactionId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TransactionId");
                }
            }
        }
        private global::System.String _TransactionId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String BatchInfo
        {
            get
            {
                return _BatchInfo;
            }
            set
            {
                if (_BatchInfo != value)
                {
                    ReportPropertyChanging("BatchInfo");
                    // BatchInfo is stored as given, null included, with no parsing here.
                    _BatchInfo = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BatchInfo");
                }
            }
        }
        private global::System.String _BatchInfo;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnore()]
        [XmlArrayItemAttribute("ECPlaceOrderLineDetail", typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.ECPlaceOrderLineDetail))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "EcPlaceOrderInputOrderLineDetailsToECPlaceOrderLineDetail", "ECPlaceOrderLineDetail")]
        [XmlArrayAttribute("OrderLineDetails")]
        public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ECPlaceOrderLineDetail> OrderLineDetails
        {
            get
            {
                // Each read returns the manager's collection for the "ECPlaceOrderLineDetail"
                // role. Adding a line to it sets that line's parent reference to this object, and
                // removing the line clears that reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ECPlaceOrderLineDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInputOrderLineDetailsToECPlaceOrderLineDetail", "ECPlaceOrderLineDetail");
            }
            set
            {
                // Assigning null leaves the current collection in place. XML serialization writes
                // the collection as an OrderLineDetails element holding one ECPlaceOrderLineDetail
                // element per line, while SOAP serialization skips it.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.ECPlaceOrderLineDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.EcPlaceOrderInputOrderLineDetailsToECPlaceOrderLineDetail", "ECPlaceOrderLineDetail", value);
                }
            }
        }

        #endregion

    }
    
    #endregion
}
