/*
 * Holds the result of a customer donation history lookup: a key pair, a nullable success flag and
 * a related collection of DonationHistoryOrderDetail entities. The scalar properties keep their
 * values in private fields behind setters that skip unchanged values and report changes around
 * each store. The collection lives in the Entity Framework relationship manager and is read or
 * initialized under one relationship name and role. XmlSerializer writes the collection as a
 * DonationHistoryOrderDetails element with DonationHistoryOrderDetail items.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// IsReference=true makes the data-contract serializer write each instance once and refer back
    /// to it by id, which lets graphs with shared or circular references round-trip.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCusDonationHistoryOutput")]
    public class GetCusDonationHistoryOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCusDonationHistoryOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCusDonationHistoryOutput CreateGetCusDonationHistoryOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            GetCusDonationHistoryOutput getCusDonationHistoryOutput = new GetCusDonationHistoryOutput();
            getCusDonationHistoryOutput.InternalKey = InternalKey;
            getCusDonationHistoryOutput.NavigationKey = NavigationKey;
            // Passing false stores false, not null, because the Boolean argument is converted
            // before the setter compares it with the initially null field.
            getCusDonationHistoryOutput.operationResult = operationResult;
            return getCusDonationHistoryOutput;
        }
        #endregion
        #region Primitive Properties
        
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
                    // If the new key is null, SetValidValue throws after ReportPropertyChanging
                    // has already run but before the field or the changed notification is touched,
                    // so the old key stays in place.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
        /// The item name and the array name here set the XML element names, so renaming the
        /// property does not change the XML shape unless these strings change too.
        /// </summary>
        [XmlArrayItem("DonationHistoryOrderDetail", Type=typeof(DonationHistoryOrderDetail))]
        [SoapIgnore]
        [XmlArray("DonationHistoryOrderDetails")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "DonationHistoryOrderDetail")]
        public EntityCollection<DonationHistoryOrderDetail> DonationHistoryOrderDetails
        {
            get
            {
                // Each read goes back to the relationship manager instead of a field, so the
                // contents of this collection are owned by the relationship manager, not by this
                // class.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<DonationHistoryOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "DonationHistoryOrderDetail");
            }
            set
            {
                // A non-null collection is passed to InitializeRelatedCollection under the same
                // relationship name and role the getter uses, and null is skipped without effect.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<DonationHistoryOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "DonationHistoryOrderDetail", value);
                }
            }
        }

        #endregion

    }
}
