/*
 * Holds an Entity Framework entity with a required string key, an optional NavigationKey, an
 * OrderNumber string, a 16-bit OrderLineNumber, an AddedOrModifiedBy string and a BoothInfo
 * collection of BoothItem entities. CreateUpdateBoothInfoInput assigns the five scalars through
 * their setters, so construction follows the same null rules and change notifications as later
 * edits. BoothInfo is owned by the entity's RelationshipManager rather than a field and is read or
 * attached by association and role name. Items for BoothInfo are added after construction.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateBoothInfoInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class UpdateBoothInfoInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UpdateBoothInfoInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static UpdateBoothInfoInput CreateUpdateBoothInfoInput(System.String InternalKey, System.String NavigationKey, System.String OrderNumber, System.Int16 OrderLineNumber, System.String AddedOrModifiedBy)
        {
            // The key is the only scalar whose setter rejects null; the other strings pass true to
            // SetValidValue, so null is stored for them.
            UpdateBoothInfoInput updateBoothInfoInput = new UpdateBoothInfoInput();
            updateBoothInfoInput.InternalKey = InternalKey;
            updateBoothInfoInput.NavigationKey = NavigationKey;
            updateBoothInfoInput.OrderNumber = OrderNumber;
            // OrderLineNumber is Int16, so values lie between -32768 and 32767. An int such as 120
            // needs an explicit (short) cast; in an unchecked context 40000 would wrap to -25536.
            updateBoothInfoInput.OrderLineNumber = OrderLineNumber;
            updateBoothInfoInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return updateBoothInfoInput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // An equal key string skips both notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False makes a null key throw a ConstraintException before the field changes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Key storage, null until assigned.
        /// </summary>
        private System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String NavigationKey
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
                    // True allows the navigation string to be null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // Ordinal comparison: " 12" with a leading space differs from "12" and is stored
                // exactly as given.
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private string _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Int16? OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Lifted comparison on short?: 3 against null is a change, 3 against 3 is not.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    // The nullable overload returns the value unchanged, null included.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        /// <summary>
        /// Null until set; the factory always gives it a value.
        /// </summary>
        private Nullable<short> _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Null and "" are different values and are stored as given.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        private string _AddedOrModifiedBy;
    
        #endregion 
    
        #region Navigation Properties
	        	
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItem(ElementName="BoothItem", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.BoothItem)), XmlArray("BoothInfo"), SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "UpdateBoothInfoInputBoothInfoToBoothItem", "BoothItem")]
        public EntityCollection<BoothItem> BoothInfo
        {
            get
            {
                // Each call returns the BoothItem collection the RelationshipManager keeps for the
                // BoothItem role of this association. Adding to it relates the item to this entity
                // rather than copying it into a field.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<BoothItem>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "BoothItem");
            }
            set
            {
                // Assigning null does nothing and leaves the current collection; only a non-null
                // collection is bound to this entity through InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<BoothItem>("Milerel.DataServices.EF.Model.Base.DataModel.UpdateBoothInfoInputBoothInfoToBoothItem", "BoothItem", value);
                }
            }
        }
	
	    #endregion
	
	}
}
