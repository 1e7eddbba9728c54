/*
 * Holds badge data for a cart item as an Entity Framework entity: a required string key, optional
 * name, company, job and address strings, two optional 64-bit numbers, and links to one
 * CartItemProduct and one CartItemSubProducts. Instances come from the static factory or from the
 * framework when it loads rows, and every scalar change goes through a setter that skips equal
 * values, raises a changing notice, validates nullability with StructuralObject.SetValidValue,
 * stores the value and raises a changed notice. The two navigation pairs keep no fields of their
 * own; they read and write through the relationship manager, looked up by relationship name and
 * role. DataContract attributes with IsReference=true let the entity and its related entities
 * serialize with shared references kept intact.
 */
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CartItemMeetingBadges")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CartItemMeetingBadges : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CartItemMeetingBadges object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BadgeTypeCode">Initial value of the BadgeTypeCode property.</param>
        /// <param name="FullName">Initial value of the FullName property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="NickName">Initial value of the NickName property.</param>
        /// <param name="CompanyName">Initial value of the CompanyName property.</param>
        /// <param name="JobTitle">Initial value of the JobTitle property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="State">Initial value of the State property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="PostalCode">Initial value of the PostalCode property.</param>
        /// <param name="RateCodeDescription">Initial value of the RateCodeDescription property.</param>
        /// <param name="UniqueID">Initial value of the UniqueID property.</param>
        /// <param name="BadgeSequenceNumber">Initial value of the BadgeSequenceNumber property.</param>
        public static CartItemMeetingBadges CreateCartItemMeetingBadges(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BadgeTypeCode, global::System.String FullName, global::System.String FirstName, global::System.String LastName, global::System.String NickName, global::System.String CompanyName, global::System.String JobTitle, global::System.String City, global::System.String State, global::System.String CountryCode, global::System.String PostalCode, global::System.String RateCodeDescription, global::System.Int64 UniqueID, global::System.Int64 BadgeSequenceNumber)
        {
            // The object is built with the parameterless constructor and then filled through the
            // public setters, not the backing fields, so each value passes the same comparison,
            // notification and null check as any later assignment. The new instance is not added
            // to any context here; attaching or adding it is left to the caller.
            CartItemMeetingBadges cartItemMeetingBadges = new CartItemMeetingBadges();
            // Passing null for InternalKey raises no error here: the fresh field is already null,
            // so the setter's inequality test is false and the nullability check never runs,
            // leaving the key null.
            cartItemMeetingBadges.InternalKey = InternalKey;
            cartItemMeetingBadges.NavigationKey = NavigationKey;
            cartItemMeetingBadges.BadgeTypeCode = BadgeTypeCode;
            cartItemMeetingBadges.FullName = FullName;
            cartItemMeetingBadges.FirstName = FirstName;
            cartItemMeetingBadges.LastName = LastName;
            cartItemMeetingBadges.NickName = NickName;
            cartItemMeetingBadges.CompanyName = CompanyName;
            cartItemMeetingBadges.JobTitle = JobTitle;
            cartItemMeetingBadges.City = City;
            cartItemMeetingBadges.State = State;
            cartItemMeetingBadges.CountryCode = CountryCode;
            cartItemMeetingBadges.PostalCode = PostalCode;
            cartItemMeetingBadges.RateCodeDescription = RateCodeDescription;
            // The factory parameters are non-nullable Int64 values that convert implicitly to the
            // Nullable<Int64> properties, so an object made here always starts with both numbers
            // set; null can only be given later through the property setters.
            cartItemMeetingBadges.UniqueID = UniqueID;
            cartItemMeetingBadges.BadgeSequenceNumber = BadgeSequenceNumber;
            // The returned entity has every scalar set in one pass, and the setters raised their
            // change notices as the values went in.
            return cartItemMeetingBadges;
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
                // Getters return the backing field directly; nothing is loaded or computed on
                // read.
                return _InternalKey;
            }
            set
            {
                // String inequality here compares by value and is case-sensitive, so assigning
                // "A1" when the field already holds "A1" does nothing, while assigning "a1" counts
                // as a change and raises both notices.
                if (_InternalKey != value)
                {
                    // The changing notice is raised before the field is written and the changed
                    // notice after it, so listeners and the change tracker see the old value first
                    // and then the new one; reordering these calls would break that pairing.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable, so SetValidValue throws a
                    // ConstraintException when a null arrives here, and the field keeps its
                    // previous value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key; it stays null until the factory or a setter gives it a
        /// non-null value.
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
                    // With true as the second argument, SetValidValue accepts null and returns the
                    // string unchanged, so this and the other optional strings may be cleared by
                    // assigning null.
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
        public global::System.String BadgeTypeCode
        {
            get
            {
                return _BadgeTypeCode;
            }
            set
            {
                if (_BadgeTypeCode != value)
                {
                    ReportPropertyChanging("BadgeTypeCode");
                    // Only nullability is checked; no length, format or list of allowed codes is
                    // enforced, so any string is stored as given.
                    _BadgeTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeTypeCode");
                }
            }
        }
        private global::System.String _BadgeTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FullName
        {
            get
            {
                return _FullName;
            }
            set
            {
                if (_FullName != value)
                {
                    ReportPropertyChanging("FullName");
                    // FullName is stored on its own: nothing in this class builds it from
                    // FirstName and LastName or keeps the three in step, so callers that change
                    // one must set the others themselves.
                    _FullName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FullName");
                }
            }
        }
        private global::System.String _FullName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    ReportPropertyChanging("FirstName");
                    // Setting FirstName changes neither FullName nor NickName; each name field
                    // raises its own notices only.
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }
        private global::System.String _FirstName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    ReportPropertyChanging("LastName");
                    // Same pattern as the other optional strings; an empty string and null are
                    // distinct values, so going from null to "" raises both notices.
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }
        private global::System.String _LastName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NickName
        {
            get
            {
                return _NickName;
            }
            set
            {
                if (_NickName != value)
                {
                    ReportPropertyChanging("NickName");
                    // NickName is independent of the other name fields and may be null even when
                    // FirstName is set.
                    _NickName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NickName");
                }
            }
        }
        private global::System.String _NickName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                if (_CompanyName != value)
                {
                    ReportPropertyChanging("CompanyName");
                    // The stored value is not trimmed or normalized, so " Acme" and "Acme" count
                    // as different and switching between them is reported as a change.
                    _CompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanyName");
                }
            }
        }
        private global::System.String _CompanyName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                if (_JobTitle != value)
                {
                    ReportPropertyChanging("JobTitle");
                    // Optional like the other descriptive strings; null passes straight through
                    // SetValidValue.
                    _JobTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                }
            }
        }
        private global::System.String _JobTitle;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    ReportPropertyChanging("City");
                    // City, State, CountryCode and PostalCode are four separate columns; this
                    // class never checks that they agree with each other.
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                }
            }
        }
        private global::System.String _City;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    ReportPropertyChanging("State");
                    // No lookup or validation ties State to CountryCode; any pair of strings is
                    // accepted.
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                }
            }
        }
        private global::System.String _State;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    ReportPropertyChanging("CountryCode");
                    // Codes are kept exactly as assigned, so "us" and "US" are different values
                    // and replacing one with the other raises both notices.
                    _CountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                }
            }
        }
        private global::System.String _CountryCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                if (_PostalCode != value)
                {
                    ReportPropertyChanging("PostalCode");
                    // PostalCode is a string, so leading zeros such as "02134" are kept as typed.
                    _PostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PostalCode");
                }
            }
        }
        private global::System.String _PostalCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateCodeDescription
        {
            get
            {
                return _RateCodeDescription;
            }
            set
            {
                if (_RateCodeDescription != value)
                {
                    ReportPropertyChanging("RateCodeDescription");
                    // Only nullability is checked before the description is stored.
                    _RateCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCodeDescription");
                }
            }
        }
        private global::System.String _RateCodeDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> UniqueID
        {
            get
            {
                return _UniqueID;
            }
            set
            {
                // The lifted inequality on Nullable<Int64> treats two nulls as equal but null and
                // 0 as different, so moving from null to 0 raises both notices while null to null
                // does nothing.
                if (_UniqueID != value)
                {
                    ReportPropertyChanging("UniqueID");
                    // The Nullable<Int64> overload of SetValidValue takes no nullability flag and
                    // returns the value unchanged, null included.
                    _UniqueID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UniqueID");
                }
            }
        }
        /// <summary>
        /// Starts as null on a new instance and gets a value only through the factory or the
        /// setter.
        /// </summary>
        private Nullable<global::System.Int64> _UniqueID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> BadgeSequenceNumber
        {
            get
            {
                return _BadgeSequenceNumber;
            }
            set
            {
                // Same lifted comparison as UniqueID; nothing here makes sequence numbers unique
                // among the badges of one cart item or keeps them in order.
                if (_BadgeSequenceNumber != value)
                {
                    ReportPropertyChanging("BadgeSequenceNumber");
                    _BadgeSequenceNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BadgeSequenceNumber");
                }
            }
        }
        /// <summary>
        /// Backing store for the optional sequence number; null until set.
        /// </summary>
        private Nullable<global::System.Int64> _BadgeSequenceNumber;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemProduct")]
        public CartItemProduct MeetingBadges
        {
            get
            {
                // Returns Value of the EntityReference for role CartItemProduct; this is null when
                // no product is related or when the related entity has not been loaded. The
                // relationship name string is the namespace and name from the attribute above
                // joined by a dot, and both must change together for the lookup to find the
                // relationship.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemProduct").Value;
            }
            // Assigning an entity here writes through the same EntityReference that
            // MeetingBadgesReference returns, so both views stay in step; assigning null clears
            // the link to the product.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemProduct").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CartItemProduct> MeetingBadgesReference
        {
            get
            {
                // Hands back the EntityReference itself, giving access to members such as Load and
                // IsLoaded when the related product has not been brought into memory yet.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemProduct");
            }
            set
            {
                // A null assignment is ignored and the existing reference stays in place; a
                // non-null one is given to InitializeRelatedReference, which wires that reference
                // into this entity's relationship manager, as happens when a serialized entity is
                // read back.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemProductMeetingBadgesToCartItemMeetingBadges", "CartItemProduct", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemSubProducts")]
        public CartItemSubProducts SessionBadges
        {
            get
            {
                // Despite its name, this property returns the CartItemSubProducts entity linked
                // through the SessionBadges relationship; it reads Value from the reference, so it
                // yields null when nothing is related or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemSubProducts").Value;
            }
            // Writes the related sub-product through the shared EntityReference; null removes the
            // link. The relationship name and role strings here must match those in the getter and
            // in SessionBadgesReference.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemSubProducts").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CartItemSubProducts> SessionBadgesReference
        {
            get
            {
                // Returns the EntityReference for the sub-product link itself, for callers that
                // need to load it or check its state instead of reading the entity.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemSubProducts");
            }
            set
            {
                // As with MeetingBadgesReference, null is ignored and a non-null reference is
                // passed to InitializeRelatedReference under the same relationship name and role
                // that the SessionBadges property uses.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CartItemSubProductsSessionBadgesToCartItemMeetingBadges", "CartItemSubProducts", value);
                }
            }
        }

        #endregion
    }

    #endregion

}
