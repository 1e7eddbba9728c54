/*
 * Holds request values for an exhibitor listing as an Entity Framework entity type that is also a
 * reference-preserving data contract and marked [Serializable]. The values are exhibitor and
 * product identifiers, StartIndex, ItemsPerPage and LastAccessDate. The factory assigns each
 * argument through the public setters, so construction raises the same notices as later edits.
 * Each setter does nothing when the value equals the backing field. Otherwise it raises the
 * changing notice, stores the value through StructuralObject.SetValidValue and raises the changed
 * notice. InternalKey is the entity key and the only non-nullable member.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using Milerel.DataServices.Common;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetExhibitorListingInput")]
    public partial class MobileGetExhibitorListingInput : BusinessEntity
    {
        /// <summary>
        /// Create a new MobileGetExhibitorListingInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="xbtID">Initial value of XbtID.</param>
        /// <param name="xbtParentProduct">Initial value of XbtParentProduct.</param>
        /// <param name="xbtProductCode">Initial value of XbtProductCode.</param>
        /// <param name="startIndex">Initial value of StartIndex.</param>
        /// <param name="itemsPerPage">Initial value of ItemsPerPage.</param>
        /// <param name="lastAccessDate">Initial value of LastAccessDate.</param>
        public static MobileGetExhibitorListingInput CreateMobileGetExhibitorListingInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 xbtID, global::System.String xbtParentProduct, global::System.String xbtProductCode, global::System.Int32 startIndex, global::System.Int32 itemsPerPage, global::System.DateTime lastAccessDate)
        {
            // The numeric and date parameters are non-nullable types, so after this factory XbtID,
            // StartIndex, ItemsPerPage and LastAccessDate all hold values. For example, startIndex
            // 0 and itemsPerPage 0 are stored as 0, not null. No range check applies, so negative
            // numbers are stored as given.
            MobileGetExhibitorListingInput mobileGetExhibitorListingInput = new MobileGetExhibitorListingInput();
            mobileGetExhibitorListingInput.InternalKey = internalKey;
            mobileGetExhibitorListingInput.NavigationKey = navigationKey;
            mobileGetExhibitorListingInput.XbtID = xbtID;
            mobileGetExhibitorListingInput.XbtParentProduct = xbtParentProduct;
            mobileGetExhibitorListingInput.XbtProductCode = xbtProductCode;
            mobileGetExhibitorListingInput.StartIndex = startIndex;
            mobileGetExhibitorListingInput.ItemsPerPage = itemsPerPage;
            mobileGetExhibitorListingInput.LastAccessDate = lastAccessDate;
            return mobileGetExhibitorListingInput;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw ConstraintException for a null key;
                    // the check runs only when the new value differs from the stored one.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true permits null, so NavigationKey may be cleared after
                    // construction.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> XbtID
        {
            get
            {
                return _XbtID;
            }
            set
            {
                // Lifted Nullable<Int64> comparison: going from null to a number or back is a
                // change, while the same number again is not, so no notices fire.
                if (_XbtID != value)
                {
                    this.ReportPropertyChanging("XbtID");
                    this._XbtID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("XbtID");
                }
            }
        }
        private Nullable<global::System.Int64> _XbtID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String XbtParentProduct
        {
            get
            {
                return this._XbtParentProduct;
            }
            set
            {
                if (this._XbtParentProduct != value)
                {
                    this.ReportPropertyChanging("XbtParentProduct");
                    this._XbtParentProduct = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("XbtParentProduct");
                }
            }
        }
        private global::System.String _XbtParentProduct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String XbtProductCode
        {
            get
            {
                return this._XbtProductCode;
            }
            set
            {
                if (this._XbtProductCode != value)
                {
                    this.ReportPropertyChanging("XbtProductCode");
                    // Product code strings are compared by content and null is accepted, the same
                    // as for XbtParentProduct above.
                    this._XbtProductCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("XbtProductCode");
                }
            }
        }
        private global::System.String _XbtProductCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                // StartIndex may be null, zero or negative; the setter only detects change. With
                // the field at 10, assigning 10 skips the block, while assigning null raises both
                // notices and stores null.
                if (_StartIndex != value)
                {
                    this.ReportPropertyChanging("StartIndex");
                    this._StartIndex = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                // Same rule for ItemsPerPage: changing 20 to 50 raises the notice pair once and
                // stores 50, and repeating 50 raises nothing.
                if (_ItemsPerPage != value)
                {
                    this.ReportPropertyChanging("ItemsPerPage");
                    this._ItemsPerPage = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ItemsPerPage");
                }
            }
        }
        private Nullable<global::System.Int32> _ItemsPerPage;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> LastAccessDate
        {
            get
            {
                return _LastAccessDate;
            }
            set
            {
                // DateTime equality compares ticks only. Assigning the same instant with a
                // different Kind, such as a Utc value in place of a Local one with identical
                // ticks, therefore counts as equal: no notices fire and the stored value keeps its
                // old Kind.
                if (_LastAccessDate != value)
                {
                    this.ReportPropertyChanging("LastAccessDate");
                    this._LastAccessDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("LastAccessDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _LastAccessDate;

        #endregion

    }
}
