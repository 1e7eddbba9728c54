/*
 * Holds one listing entry as an Entity Framework entity with a string key, cash and pledge product
 * ids, product and class codes, an image file name, a cause name, short and long descriptions, and
 * a link to one GetDonationsListingOutput. The static factory sends each value through the
 * property setters, so creation and later edits share the same change guard, SetValidValue check
 * and ReportPropertyChanging/ReportPropertyChanged pair. Only the key rejects null; the other
 * strings and both nullable ids accept it. The two navigation properties reach the
 * GetDonationsListingOutput end through the relationship manager by one relationship and role
 * name.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DonationsListingItem")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class DonationsListingItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new DonationsListingItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CashProductId">Initial value of the CashProductId property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductClassCode">Initial value of the ProductClassCode property.</param>
        /// <param name="LargeImageFileName">Initial value of the LargeImageFileName property.</param>
        /// <param name="CauseName">Initial value of the CauseName property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="PledgeProductId">Initial value of the PledgeProductId property.</param>
        public static DonationsListingItem CreateDonationsListingItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 CashProductId, global::System.String ProductCode, global::System.String ProductClassCode, global::System.String LargeImageFileName, global::System.String CauseName, global::System.String Description, global::System.String LongDescription, global::System.Int64 PledgeProductId)
        {
            // The new item starts with null fields and is not placed in any context; each
            // assignment below goes through its property setter.
            DonationsListingItem donationsListingItem = new DonationsListingItem();
            // A null InternalKey meets the still-null field, so the guard skips the setter body. A
            // non-null key passes the guard and is checked by SetValidValue.
            donationsListingItem.InternalKey = InternalKey;
            donationsListingItem.NavigationKey = NavigationKey;
            // The Int64 argument widens to Nullable<Int64>, so the factory always sets a
            // CashProductId. For example 42 arrives as 42, and null != 42 means it is stored and
            // reported.
            donationsListingItem.CashProductId = CashProductId;
            donationsListingItem.ProductCode = ProductCode;
            donationsListingItem.ProductClassCode = ProductClassCode;
            donationsListingItem.LargeImageFileName = LargeImageFileName;
            donationsListingItem.CauseName = CauseName;
            donationsListingItem.Description = Description;
            donationsListingItem.LongDescription = LongDescription;
            // PledgeProductId is widened the same way. A zero id is still a value distinct from
            // null, and it is stored because null != 0.
            donationsListingItem.PledgeProductId = PledgeProductId;
            return donationsListingItem;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // Returns the stored key without any lookup.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents, so only a different key string triggers
                // notifications and validation.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException on null,
                    // matching the non-nullable key declared on the attribute.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key; it stays null until a non-null key is assigned.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // True for isNullable, as for every other string property here except
                    // InternalKey, so null is accepted.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> CashProductId
        {
            // Returns null when the id was never set, which is distinct from 0.
            get
            {
                return _CashProductId;
            }
            set
            {
                // Lifted comparison: going from null to 10 or from 10 to 11 is a change, while 10
                // to 10 and null to null are not. Assigning the same id again raises no
                // notifications.
                if (_CashProductId != value)
                {
                    ReportPropertyChanging("CashProductId");
                    // The Int64? overload of SetValidValue takes no nullability flag and returns
                    // the value, so null is allowed.
                    _CashProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CashProductId");
                }
            }
        }
        /// <summary>
        /// Null when the item was created without the factory and the id was never set.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _CashProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                if (_ProductCode != value)
                {
                    ReportPropertyChanging("ProductCode");
                    // ProductCode and ProductClassCode are independent strings. Nothing here
                    // checks that they agree with each other or with the product ids.
                    _ProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductClassCode
        {
            get
            {
                return _ProductClassCode;
            }
            set
            {
                if (_ProductClassCode != value)
                {
                    ReportPropertyChanging("ProductClassCode");
                    _ProductClassCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCode");
                }
            }
        }
        private global::System.String _ProductClassCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LargeImageFileName
        {
            get
            {
                return _LargeImageFileName;
            }
            set
            {
                if (_LargeImageFileName != value)
                {
                    ReportPropertyChanging("LargeImageFileName");
                    // Only the file name is held; no path or existence check happens here.
                    _LargeImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LargeImageFileName");
                }
            }
        }
        private global::System.String _LargeImageFileName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CauseName
        {
            get
            {
                return _CauseName;
            }
            set
            {
                if (_CauseName != value)
                {
                    ReportPropertyChanging("CauseName");
                    // The cause name is plain text, accepted as given, including null or empty.
                    _CauseName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CauseName");
                }
            }
        }
        private global::System.String _CauseName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                if (_LongDescription != value)
                {
                    ReportPropertyChanging("LongDescription");
                    // LongDescription and Description are separate columns; setting one never
                    // touches the other.
                    _LongDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                }
            }
        }
        private global::System.String _LongDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> PledgeProductId
        {
            get
            {
                return _PledgeProductId;
            }
            set
            {
                // Same lifted comparison as CashProductId. A change from a value to null is
                // detected and reported.
                if (_PledgeProductId != value)
                {
                    ReportPropertyChanging("PledgeProductId");
                    _PledgeProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PledgeProductId");
                }
            }
        }
        /// <summary>
        /// Null until assigned, but the factory never leaves it null because its parameter is a
        /// plain Int64.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _PledgeProductId;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetDonationsListingOutputListin" +
            "gItemsToDonationsListingItem", "GetDonationsListingOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutput ListingItems
        {
            // Returns the GetDonationsListingOutput at the other end of the relationship as held
            // by the relationship manager, or null when the reference holds none.
            get
            {
                // The two literals, split mid-word, join into the namespace, a dot and the
                // relationship name from the attribute, whose own literal is split at a different
                // point. The joined strings must stay equal across all four accessors for them to
                // address the same end.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutputListingItemsT" +
                        "oDonationsListingItem", "GetDonationsListingOutput").Value;
            }
            // Assigning a GetDonationsListingOutput links this item to it; assigning null removes
            // the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutputListingItemsT" +
                        "oDonationsListingItem", "GetDonationsListingOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutput> ListingItemsReference
        {
            // Returns the EntityReference itself, so callers can load, inspect or read the key of
            // the related GetDonationsListingOutput without going through Value.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutputListingItemsT" +
                        "oDonationsListingItem", "GetDonationsListingOutput");
            }
            set
            {
                // Null is ignored and the existing reference is kept. A non-null reference object
                // is attached to this item through InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutputListingItemsT" +
                            "oDonationsListingItem", "GetDonationsListingOutput", value);
                }
            }
        }

        #endregion
    }
}
