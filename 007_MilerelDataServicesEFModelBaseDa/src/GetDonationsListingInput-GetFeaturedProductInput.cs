/*
 * Defines six entity-mapped data records, named as Input and Output pairs for donation listings
 * and exhibitor lookups plus two Input records for featured categories and featured products, each
 * deriving from BusinessEntity and carrying a string InternalKey marked as the entity key and a
 * nullable NavigationKey. Every type has a static Create method that makes a default instance and
 * pushes each argument through the public setters, so construction passes through the same checks
 * and notifications as any later edit. Each scalar setter compares the new value with its backing
 * field and acts only on a difference. On a difference it announces the change, stores the value
 * through StructuralObject.SetValidValue, then announces completion. GetDonationsListingOutput
 * also exposes a collection of DonationsListingItem entities kept in the Entity Framework
 * relationship manager rather than in a field.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetDonationsListingInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetDonationsListingInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetDonationsListingInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="productClassCodeFilter">Initial value of the ProductClassCodeFilter property.</param>
        /// <param name="productIdFilter">Initial value of the ProductIdFilter property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        public static GetDonationsListingInput CreateGetDonationsListingInput(global::System.String internalKey, global::System.String navigationKey, global::System.String productClassCodeFilter, global::System.String productIdFilter, global::System.String currencyCode)
        {
            // Starts from a default instance, where every backing field is null, and assigns each
            // argument through its property rather than its field. Because the setters skip values
            // equal to what is already stored, a null argument landing on a still-null field does
            // nothing. Passing null as internalKey, for instance, leaves InternalKey null without
            // ever reaching SetValidValue, so the key's non-null check does not run on this path.
            GetDonationsListingInput getDonationsListingInput = new GetDonationsListingInput();
            getDonationsListingInput.InternalKey = internalKey;
            getDonationsListingInput.NavigationKey = navigationKey;
            getDonationsListingInput.ProductClassCodeFilter = productClassCodeFilter;
            getDonationsListingInput.ProductIdFilter = productIdFilter;
            getDonationsListingInput.CurrencyCode = currencyCode;
            return getDonationsListingInput;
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
            // Returns the field exactly as stored, with no default substituted, so a freshly
            // constructed object reports null here until a non-null key is assigned.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares text, not references, so assigning an equal string,
                // such as "A1" over "A1", raises no notifications and leaves the field untouched.
                if (_InternalKey != value)
                {
                    // The changing notice is sent while the old key is still in the field, and the
                    // changed notice only after the new key is stored, so anything listening sees
                    // the before state and then the after state in that order.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null, which Entity Framework
                    // signals with a ConstraintException. The changing notice has already been
                    // sent by then, so a rejected null leaves the old key in place with no
                    // matching changed notice.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key, written only by the setter above. Binary serialization
        /// under [Serializable] captures private fields such as this one, while the data contract
        /// serializer goes through the DataMember properties and so through their setter checks.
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
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so NavigationKey can be cleared. With the
                    // field holding "A1", assigning null counts as a change, raises both notices
                    // and stores null.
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
        public global::System.String ProductClassCodeFilter
        {
            get
            {
                return _ProductClassCodeFilter;
            }
            set
            {
                if (_ProductClassCodeFilter != value)
                {
                    ReportPropertyChanging("ProductClassCodeFilter");
                    // Same nullable handling as NavigationKey. The factory hands
                    // productClassCodeFilter straight to this setter, so a null filter argument
                    // simply leaves the field null.
                    _ProductClassCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCodeFilter");
                }
            }
        }
        private global::System.String _ProductClassCodeFilter;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductIdFilter
        {
            get
            {
                return _ProductIdFilter;
            }
            set
            {
                if (_ProductIdFilter != value)
                {
                    ReportPropertyChanging("ProductIdFilter");
                    // Stores the product id filter as text, not as a number, so no numeric parsing
                    // or range check happens here; any string, empty included, is kept as given.
                    _ProductIdFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductIdFilter");
                }
            }
        }
        private global::System.String _ProductIdFilter;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    // The currency code is stored as given with null allowed. No format or length
                    // rule is applied to it at this point.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetDonationsListingOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetDonationsListingOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetDonationsListingOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetDonationsListingOutput CreateGetDonationsListingOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean operationResult)
        {
            // The operationResult argument is a non-nullable Boolean that is widened to Boolean?
            // on assignment. An object built here therefore starts with true or false, never null;
            // only one made with the parameterless constructor, or later set to null, reports no
            // result.
            GetDonationsListingOutput getDonationsListingOutput = new GetDonationsListingOutput();
            getDonationsListingOutput.InternalKey = internalKey;
            getDonationsListingOutput.NavigationKey = navigationKey;
            getDonationsListingOutput.operationResult = operationResult;
            return getDonationsListingOutput;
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
                if (_InternalKey != value)
                {
                    // The key on the output record follows the same sequence as on the input
                    // records: announce, store with null rejected, announce. A ConstraintException
                    // from a null key surfaces after the first notice.
                    ReportPropertyChanging("InternalKey");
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
                    // NavigationKey on the output side also accepts null, so an output can be
                    // created with only its key filled in.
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
                // This is a lifted comparison on Boolean?. Null against null counts as equal and
                // is skipped, while null against false counts as different, so going from unset to
                // false raises both notices.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The Nullable overload of SetValidValue takes no nullability flag, so null is
                    // stored here like any other value.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null means no result has been stored yet. The factory always fills it, so null appears
        /// only on objects created or altered by other routes.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("ListingItems")]
        [XmlArrayItem(ElementName="DonationsListingItem", Type=typeof(DonationsListingItem))]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetDonationsListingOutputListingItemsToDonationsListingItem", "DonationsListingItem")]
        [SoapIgnore()]
        [DataMemberAttribute()]
        public EntityCollection<DonationsListingItem> ListingItems
        {
            // No field backs this property. The getter asks the relationship manager for the
            // collection at the DonationsListingItem end of the named relationship, so both
            // strings must match the model's relationship and role names exactly.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<DonationsListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutputListingItemsToDonationsListingItem", "DonationsListingItem");
            }
            // Hands a supplied collection to the relationship manager under the same relationship
            // and role strings the getter uses, so later reads of ListingItems come from that same
            // place.
            set
            {
                // A null assignment is ignored rather than clearing the items, so setting
                // ListingItems to null leaves any existing collection as it was.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<DonationsListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetDonationsListingOutputListingItemsToDonationsListingItem", "DonationsListingItem", value);
                }
            }
        }

        #endregion


    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetExhibitorForMeetingProductInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetExhibitorForMeetingProductInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetExhibitorForMeetingProductInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="meetingProductId">Initial value of the MeetingProductId property.</param>
        public static GetExhibitorForMeetingProductInput CreateGetExhibitorForMeetingProductInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 meetingProductId)
        {
            // The meetingProductId argument arrives as a plain Int32 and is widened to Int32? on
            // assignment. Even 0 is stored as a real value, distinct from the null a parameterless
            // construction leaves.
            GetExhibitorForMeetingProductInput getExhibitorForMeetingProductInput = new GetExhibitorForMeetingProductInput();
            getExhibitorForMeetingProductInput.InternalKey = internalKey;
            getExhibitorForMeetingProductInput.NavigationKey = navigationKey;
            getExhibitorForMeetingProductInput.MeetingProductId = meetingProductId;
            return getExhibitorForMeetingProductInput;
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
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
                    // Accepts null like every NavigationKey in these records; only InternalKey
                    // passes false to SetValidValue.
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
        public global::System.Int32? MeetingProductId
        {
            get
            {
                return _MeetingProductId;
            }
            set
            {
                // Compares Int32? values, so 0 over null is a change and raises both notices,
                // while 0 over 0 is not and is skipped.
                if (_MeetingProductId != value)
                {
                    ReportPropertyChanging("MeetingProductId");
                    _MeetingProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingProductId");
                }
            }
        }
        /// <summary>
        /// Null until a value is assigned. Through the factory it always holds a number, since the
        /// parameter type cannot carry null.
        /// </summary>
        private Nullable<global::System.Int32> _MeetingProductId;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetExhibitorForMeetingProductOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetExhibitorForMeetingProductOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetExhibitorForMeetingProductOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="exhibitorProductId">Initial value of the ExhibitorProductId property.</param>
        /// <param name="parentProduct">Initial value of the ParentProduct property.</param>
        /// <param name="productCode">Initial value of the ProductCode property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetExhibitorForMeetingProductOutput CreateGetExhibitorForMeetingProductOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Int32 exhibitorProductId, global::System.String parentProduct, global::System.String productCode, global::System.Boolean operationResult)
        {
            // This factory takes the widest set of output values. The numeric id and the result
            // flag come in non-nullable and are widened on assignment, while parentProduct and
            // productCode may be null and are stored as given.
            GetExhibitorForMeetingProductOutput getExhibitorForMeetingProductOutput = new GetExhibitorForMeetingProductOutput();
            getExhibitorForMeetingProductOutput.InternalKey = internalKey;
            getExhibitorForMeetingProductOutput.NavigationKey = navigationKey;
            getExhibitorForMeetingProductOutput.ExhibitorProductId = exhibitorProductId;
            getExhibitorForMeetingProductOutput.ParentProduct = parentProduct;
            getExhibitorForMeetingProductOutput.ProductCode = productCode;
            getExhibitorForMeetingProductOutput.operationResult = operationResult;
            return getExhibitorForMeetingProductOutput;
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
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
        public global::System.Int32? ExhibitorProductId
        {
            get
            {
                return _ExhibitorProductId;
            }
            set
            {
                // Same lifted Int32? comparison as MeetingProductId. Assigning the current number
                // again sends no notices.
                if (_ExhibitorProductId != value)
                {
                    ReportPropertyChanging("ExhibitorProductId");
                    _ExhibitorProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExhibitorProductId");
                }
            }
        }
        /// <summary>
        /// Holds the product id returned for the exhibitor. It is a nullable number, unlike
        /// ProductCode, which carries its code as text.
        /// </summary>
        private Nullable<global::System.Int32> _ExhibitorProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParentProduct
        {
            get
            {
                return _ParentProduct;
            }
            set
            {
                if (_ParentProduct != value)
                {
                    ReportPropertyChanging("ParentProduct");
                    // ParentProduct is a string, not an id or a navigation property, so no
                    // relationship with another entity is implied by setting it.
                    _ParentProduct = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProduct");
                }
            }
        }
        private global::System.String _ParentProduct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // Stored as text with null allowed. Changing ProductCode does not touch
                    // ExhibitorProductId; the two are set independently.
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;
    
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
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // Same handling as the donations output flag. A stored false is a definite
                    // value, so a later assignment of null counts as a change.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Starts null on a new object and becomes true or false through the factory. Callers
        /// reading it must handle all three states.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetFeaturedCategoryInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetFeaturedCategoryInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetFeaturedCategoryInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="topCount">Initial value of the TopCount property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="rateStructures">Initial value of the RateStructures property.</param>
        /// <param name="category">Initial value of the Category property.</param>
        /// <param name="subCategory">Initial value of the SubCategory property.</param>
        public static GetFeaturedCategoryInput CreateGetFeaturedCategoryInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerID, global::System.Int16 subCustomerID, global::System.Int32 topCount, global::System.String currencyCode, global::System.String rateStructures, global::System.String category, global::System.String subCategory)
        {
            // Seven of the nine arguments are strings. Six of them go to setters that accept null,
            // while internalKey goes to the one that rejects it once a non-null key is stored.
            // subCustomerID and topCount arrive as Int16 and Int32 and are widened to nullable, so
            // an object from this method never has a null SubCustomerID or TopCount.
            GetFeaturedCategoryInput getFeaturedCategoryInput = new GetFeaturedCategoryInput();
            getFeaturedCategoryInput.InternalKey = internalKey;
            getFeaturedCategoryInput.NavigationKey = navigationKey;
            getFeaturedCategoryInput.MasterCustomerID = masterCustomerID;
            // A short value is widened to short? with no change in range. For example, 0 is stored
            // as 0, not as the null a parameterless construction leaves.
            getFeaturedCategoryInput.SubCustomerID = subCustomerID;
            // TopCount is stored exactly as passed; nothing here rejects zero or negative counts.
            getFeaturedCategoryInput.TopCount = topCount;
            getFeaturedCategoryInput.CurrencyCode = currencyCode;
            getFeaturedCategoryInput.RateStructures = rateStructures;
            getFeaturedCategoryInput.Category = category;
            getFeaturedCategoryInput.SubCategory = subCategory;
            return getFeaturedCategoryInput;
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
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
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    // MasterCustomerID is kept as a string alongside the numeric SubCustomerID;
                    // the two are stored separately and never combined in this record.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int16? SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted comparison on Int16?. Assigning 0 over an existing 0 is skipped, while
                // assigning null over 0 raises both notices.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        /// <summary>
        /// Null only on objects that did not come through the factory, or that had null assigned
        /// later.
        /// </summary>
        private Nullable<global::System.Int16> _SubCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? TopCount
        {
            get
            {
                return _TopCount;
            }
            set
            {
                // TopCount uses the same change check as the other nullable numbers, so repeated
                // assignments of the same count cause no notifications.
                if (_TopCount != value)
                {
                    ReportPropertyChanging("TopCount");
                    _TopCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TopCount");
                }
            }
        }
        /// <summary>
        /// Holds whatever count was assigned; the record applies no limit or default for it.
        /// </summary>
        private Nullable<global::System.Int32> _TopCount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String RateStructures
        {
            get
            {
                // Returns the rate structures as one stored string. No splitting into separate
                // entries happens in this record.
                return _RateStructures;
            }
            set
            {
                if (_RateStructures != value)
                {
                    ReportPropertyChanging("RateStructures");
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        private global::System.String _RateStructures;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Category
        {
            get
            {
                // Category is returned exactly as stored; no trimming or case change is applied on
                // read or write.
                return _Category;
            }
            set
            {
                if (_Category != value)
                {
                    ReportPropertyChanging("Category");
                    _Category = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Category");
                }
            }
        }
        private global::System.String _Category;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SubCategory
        {
            get
            {
                return _SubCategory;
            }
            set
            {
                if (_SubCategory != value)
                {
                    ReportPropertyChanging("SubCategory");
                    // The factory passes subCategory through here as its last assignment before
                    // returning, so a null argument leaves the field null.
                    _SubCategory = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCategory");
                }
            }
        }
        private global::System.String _SubCategory;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetFeaturedProductInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetFeaturedProductInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetFeaturedProductInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="topCount">Initial value of the TopCount property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="rateStructures">Initial value of the RateStructures property.</param>
        public static GetFeaturedProductInput CreateGetFeaturedProductInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerID, global::System.Int16 subCustomerID, global::System.Int32 topCount, global::System.String currencyCode, global::System.String rateStructures)
        {
            // Matches the featured category factory minus Category and SubCategory. The same
            // widening applies to subCustomerID and topCount, and the same no-op happens for a
            // null internalKey on a fresh object.
            GetFeaturedProductInput getFeaturedProductInput = new GetFeaturedProductInput();
            getFeaturedProductInput.InternalKey = internalKey;
            getFeaturedProductInput.NavigationKey = navigationKey;
            getFeaturedProductInput.MasterCustomerID = masterCustomerID;
            // Widened from Int16 on assignment, so the stored value is never null when built by
            // this method.
            getFeaturedProductInput.SubCustomerID = subCustomerID;
            // The count goes in unchanged; for example, topCount 5 is read back as 5, and 0 is
            // read back as 0 rather than null.
            getFeaturedProductInput.TopCount = topCount;
            getFeaturedProductInput.CurrencyCode = currencyCode;
            getFeaturedProductInput.RateStructures = rateStructures;
            return getFeaturedProductInput;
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // As in the other records, a null key is rejected by SetValidValue only when
                    // the field already holds a non-null key, because the equality check skips
                    // null over null.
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
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                // Uses string equality, so assigning a different string instance with the same
                // text as the current customer id causes no notifications.
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int16? SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted comparison on Int16?. The field changes only when the nullable values
                // differ, including null against a number.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int16> _SubCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? TopCount
        {
            get
            {
                return _TopCount;
            }
            set
            {
                if (_TopCount != value)
                {
                    ReportPropertyChanging("TopCount");
                    _TopCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TopCount");
                }
            }
        }
        /// <summary>
        /// Starts null and is set to a number by the factory; later assignments may set it back to
        /// null.
        /// </summary>
        private Nullable<global::System.Int32> _TopCount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    // The currency code is stored as text without validation; any string, empty
                    // included, is kept.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                if (_RateStructures != value)
                {
                    ReportPropertyChanging("RateStructures");
                    // Rate structures are kept as a single string exactly as supplied. Repeating
                    // the same text produces no change notifications.
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        /// <summary>
        /// Backing field for RateStructures, written only through the setter above, so every change
        /// to it goes through the notification sequence.
        /// </summary>
        private global::System.String _RateStructures;

        #endregion

    }

    #endregion

}
