/*
 * Holds the header fields of an order-creation request as an Entity Framework entity. It has one
 * private backing field per scalar property and a collection of CreateOrderLineInput children
 * reached through the relationship manager. Every scalar setter follows the same pattern: it does
 * nothing when the new value equals the stored one. Otherwise it reports the change as starting,
 * stores the value through StructuralObject.SetValidValue, and reports the change as finished. The
 * static factory builds an instance by running each value through those setters, so a new object
 * gets the same checks and notifications as later edits.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
/// <summary>
/// The EDM namespace and name here tie this class to the CreateOrderInput entity type of the model,
/// so they must match it. IsReference=true makes DataContractSerializer write an object that is
/// reached more than once as a reference instead of writing a separate copy each time.
/// </summary>
[EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CreateOrderInput")]
[Serializable()]
[DataContract(IsReference=true)]
public class CreateOrderInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
{

    // Primitive Properties
    [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
    [DataMember()]
    public string InternalKey
    {
        get
        {
             return _InternalKey;
        }
        set
        {
            // String != compares by value. Assigning an equal string, or assigning null while the
            // field is still null, skips the whole block: no notifications fire and SetValidValue
            // never runs.
            if (_InternalKey != value)
            {
                // The changing notice is raised before the field is overwritten, so anything
                // listening can still read the old value. The changed notice follows only once the
                // new value is stored.
                ReportPropertyChanging("InternalKey");
                // Passing false makes SetValidValue reject a null string for this key property.
                // Because of the comparison above, that check can only be reached when replacing a
                // non-null key with null.
                _InternalKey = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("InternalKey");
            }
        }
    }
    private string _InternalKey;
    /// <summary>
    /// Unlike InternalKey, this property and every one after it is marked as not part of the entity
    /// key. Each of their string setters passes true to SetValidValue, so a null string is stored
    /// rather than rejected.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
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
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
    [DataMember()]
    public string ShipMasterCustomerID
    {
        get
        {
             return _ShipMasterCustomerID;
        }
        set
        {
            if (_ShipMasterCustomerID != value)
            {
                ReportPropertyChanging("ShipMasterCustomerID");
                _ShipMasterCustomerID = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ShipMasterCustomerID");
            }
        }
    }
    private string _ShipMasterCustomerID;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public Nullable<short> ShipSubCustomerID
    {
        get
        {
             return _ShipSubCustomerID;
        }
        set
        {
            // For Nullable<short>, != is the lifted comparison, so null against null counts as
            // equal and null against 0 counts as different. For example, with the field null,
            // assigning 5 raises both notifications and stores 5, while assigning 5 again does
            // nothing.
            if (_ShipSubCustomerID != value)
            {
                ReportPropertyChanging("ShipSubCustomerID");
                // Nullable value types use the single-argument overload of SetValidValue, which
                // takes no nullability flag, unlike the string overload used by the text
                // properties.
                _ShipSubCustomerID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("ShipSubCustomerID");
            }
        }
    }
    private Nullable<short> _ShipSubCustomerID;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public Nullable<int> ShipAddressID
    {
        get
        {
             return _ShipAddressID;
        }
        set
        {
            if (_ShipAddressID != value)
            {
                ReportPropertyChanging("ShipAddressID");
                _ShipAddressID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("ShipAddressID");
            }
        }
    }
    /// <summary>
    /// Within this class, the field is read and written only through the ShipAddressID property, so
    /// every change to it is paired with its notifications.
    /// </summary>
    private Nullable<int> _ShipAddressID;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string ShipAddressTypeCode
    {
        get
        {
             return _ShipAddressTypeCode;
        }
        set
        {
            if (_ShipAddressTypeCode != value)
            {
                ReportPropertyChanging("ShipAddressTypeCode");
                _ShipAddressTypeCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ShipAddressTypeCode");
            }
        }
    }
    private string _ShipAddressTypeCode;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string BillMasterCustomerID
    {
        get
        {
             return _BillMasterCustomerID;
        }
        set
        {
            // The bill-to group mirrors the ship-to group field for field (master customer ID, sub
            // customer ID, address ID, address type code) and follows the same setter pattern.
            if (_BillMasterCustomerID != value)
            {
                ReportPropertyChanging("BillMasterCustomerID");
                _BillMasterCustomerID = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("BillMasterCustomerID");
            }
        }
    }
    private string _BillMasterCustomerID;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public Nullable<short> BillSubCustomerID
    {
        get
        {
             return _BillSubCustomerID;
        }
        set
        {
            if (_BillSubCustomerID != value)
            {
                ReportPropertyChanging("BillSubCustomerID");
                _BillSubCustomerID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("BillSubCustomerID");
            }
        }
    }
    private Nullable<short> _BillSubCustomerID;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public Nullable<int> BillAddressID
    {
        get
        {
             return _BillAddressID;
        }
        set
        {
            if (_BillAddressID != value)
            {
                ReportPropertyChanging("BillAddressID");
                _BillAddressID = StructuralObject.SetValidValue(value);
                ReportPropertyChanged("BillAddressID");
            }
        }
    }
    private Nullable<int> _BillAddressID;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string BillAddressTypeCode
    {
        get
        {
             return _BillAddressTypeCode;
        }
        set
        {
            if (_BillAddressTypeCode != value)
            {
                ReportPropertyChanging("BillAddressTypeCode");
                _BillAddressTypeCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("BillAddressTypeCode");
            }
        }
    }
    private string _BillAddressTypeCode;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string RateStructure
    {
        get
        {
             return _RateStructure;
        }
        set
        {
            if (_RateStructure != value)
            {
                ReportPropertyChanging("RateStructure");
                _RateStructure = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("RateStructure");
            }
        }
    }
    private string _RateStructure;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string RateCode
    {
        get
        {
             return _RateCode;
        }
        set
        {
            if (_RateCode != value)
            {
                ReportPropertyChanging("RateCode");
                _RateCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("RateCode");
            }
        }
    }
    private string _RateCode;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string CouponCode
    {
        get
        {
             return _CouponCode;
        }
        set
        {
            if (_CouponCode != value)
            {
                ReportPropertyChanging("CouponCode");
                _CouponCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CouponCode");
            }
        }
    }
    private string _CouponCode;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string ShipViaCode
    {
        get
        {
             return _ShipViaCode;
        }
        set
        {
            if (_ShipViaCode != value)
            {
                ReportPropertyChanging("ShipViaCode");
                _ShipViaCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ShipViaCode");
            }
        }
    }
    private string _ShipViaCode;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string MarketCode
    {
        get
        {
             return _MarketCode;
        }
        set
        {
            if (_MarketCode != value)
            {
                ReportPropertyChanging("MarketCode");
                _MarketCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("MarketCode");
            }
        }
    }
    private string _MarketCode;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string ListCode
    {
        get
        {
             return _ListCode;
        }
        set
        {
            if (_ListCode != value)
            {
                ReportPropertyChanging("ListCode");
                _ListCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ListCode");
            }
        }
    }
    private string _ListCode;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string KeyCode
    {
        get
        {
             return _KeyCode;
        }
        set
        {
            if (_KeyCode != value)
            {
                ReportPropertyChanging("KeyCode");
                _KeyCode = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("KeyCode");
            }
        }
    }
    private string _KeyCode;
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMember()]
    public string AddedOrModifiedBy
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
                _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("AddedOrModifiedBy");
            }
        }
    }
    private string _AddedOrModifiedBy;
    // Navigation Properties
    [XmlArrayItem(ElementName="CreateOrderLineInput", Type=typeof(CreateOrderLineInput))]
    [XmlArray("OrderLines")]
    [SoapIgnore()]
    [DataMember()]
    [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderLineInput")]
    public EntityCollection<CreateOrderLineInput> OrderLines
    {
        // With XmlSerializer the lines are written as an OrderLines element holding one
        // CreateOrderLineInput element per line. SoapIgnore leaves the collection out of
        // SOAP-encoded output, while DataMember keeps it in data-contract output.
        get
        {
            // The relationship name is the attribute's namespace and relationship name joined with
            // a dot, and the second string is the target role. Both must stay in step with the
            // EdmRelationshipNavigationProperty attribute above, or the relationship manager
            // cannot resolve the association. The getter returns the collection the manager holds
            // for this object, so lines are added to and removed from that collection.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CreateOrderLineInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderLineInput");
        }
        set
        {
            // A null assignment is ignored and leaves the current collection in place. A non-null
            // collection is passed to InitializeRelatedCollection, which attaches it to this
            // object's relationship manager under the same relationship and role names as the
            // getter.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CreateOrderLineInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderLineInput", value);
            }
        }
    }



            #region Factory Method
    
            /// <summary>
            /// Create a new CreateOrderInput object.
            /// </summary>
            /// <param name="internalKey">Initial value of the InternalKey property.</param>
            /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
            /// <param name="shipMasterCustomerID">Initial value of the ShipMasterCustomerID property.</param>
            /// <param name="shipSubCustomerID">Initial value of the ShipSubCustomerID property.</param>
            /// <param name="shipAddressID">Initial value of the ShipAddressID property.</param>
            /// <param name="shipAddressTypeCode">Initial value of the ShipAddressTypeCode property.</param>
            /// <param name="billMasterCustomerID">Initial value of the BillMasterCustomerID property.</param>
            /// <param name="billSubCustomerID">Initial value of the BillSubCustomerID property.</param>
            /// <param name="billAddressID">Initial value of the BillAddressID property.</param>
            /// <param name="billAddressTypeCode">Initial value of the BillAddressTypeCode property.</param>
            /// <param name="rateStructure">Initial value of the RateStructure property.</param>
            /// <param name="rateCode">Initial value of the RateCode property.</param>
            /// <param name="couponCode">Initial value of the CouponCode property.</param>
            /// <param name="shipViaCode">Initial value of the ShipViaCode property.</param>
            /// <param name="marketCode">Initial value of the MarketCode property.</param>
            /// <param name="listCode">Initial value of the ListCode property.</param>
            /// <param name="keyCode">Initial value of the KeyCode property.</param>
            /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
            public static CreateOrderInput CreateCreateOrderInput(global::System.String internalKey, global::System.String navigationKey, global::System.String shipMasterCustomerID, global::System.Int16 shipSubCustomerID, global::System.Int32 shipAddressID, global::System.String shipAddressTypeCode, global::System.String billMasterCustomerID, global::System.Int16 billSubCustomerID, global::System.Int32 billAddressID, global::System.String billAddressTypeCode, global::System.String rateStructure, global::System.String rateCode, global::System.String couponCode, global::System.String shipViaCode, global::System.String marketCode, global::System.String listCode, global::System.String keyCode, global::System.String addedOrModifiedBy)
            {
                // The Int16 and Int32 parameters are not nullable, so the two sub-customer IDs and
                // the two address IDs always receive a number here, even though the properties
                // themselves accept null.
                CreateOrderInput createOrderInput = new CreateOrderInput();
                // Each assignment runs the full setter. On a fresh object every string field
                // starts out null, so a null argument matches the stored value and is skipped. For
                // example, passing null as internalKey leaves InternalKey null without the null
                // check in SetValidValue ever running. Any non-null string is validated and
                // stored, with its notifications raised.
                createOrderInput.InternalKey = internalKey;
                createOrderInput.NavigationKey = navigationKey;
                createOrderInput.ShipMasterCustomerID = shipMasterCustomerID;
                // The short argument converts implicitly to Nullable<short>. Since the field
                // starts as null, even 0 differs from it and is stored: shipSubCustomerID = 0
                // makes ShipSubCustomerID 0, not null.
                createOrderInput.ShipSubCustomerID = shipSubCustomerID;
                createOrderInput.ShipAddressID = shipAddressID;
                createOrderInput.ShipAddressTypeCode = shipAddressTypeCode;
                createOrderInput.BillMasterCustomerID = billMasterCustomerID;
                createOrderInput.BillSubCustomerID = billSubCustomerID;
                createOrderInput.BillAddressID = billAddressID;
                createOrderInput.BillAddressTypeCode = billAddressTypeCode;
                createOrderInput.RateStructure = rateStructure;
                createOrderInput.RateCode = rateCode;
                createOrderInput.CouponCode = couponCode;
                createOrderInput.ShipViaCode = shipViaCode;
                createOrderInput.MarketCode = marketCode;
                createOrderInput.ListCode = listCode;
                createOrderInput.KeyCode = keyCode;
                createOrderInput.AddedOrModifiedBy = addedOrModifiedBy;
                // The instance is returned without being attached to any context, and its
                // OrderLines collection has not been touched, so lines are added through that
                // property afterwards.
                return createOrderInput;
            }

            #endregion
        }
}
