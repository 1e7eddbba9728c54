/*
 * Represents an Entity Framework entity keyed by one required string. It carries optional strings
 * named for people, places, contact details, roles, sorting and a member identifier, plus optional
 * numbers and a flag named for ordering and paging. The class only stores these values; nothing
 * here filters, sorts or pages, so their meaning rests with whatever reads them. A static factory
 * fills every property through its setter. Each setter skips equal values, raises the base class's
 * before-change notice, validates with StructuralObject.SetValidValue, stores, and raises the
 * after-change notice. All seventeen properties are data members and travel with the object under
 * data contract serialization.
 */
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    
    /// <Summary>
    /// <para>Entity <c>AffiliateRosterInput</c> in the database.</para>
    /// </Summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AffiliateRosterInput")]
    public class AffiliateRosterInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {

        /// <Summary>
        /// Create a new <see cref="AffiliateRosterInput"/> object.
        /// </Summary>
        /// <param name="InternalKey">Initial value of <see cref="AffiliateRosterInput.InternalKey"/>.</param>
        /// <param name="NavigationKey">Initial value of <see cref="AffiliateRosterInput.NavigationKey"/>.</param>
        /// <param name="SegmentOwnerMasterCustomerId">Initial value of <see cref="AffiliateRosterInput.SegmentOwnerMasterCustomerId"/>.</param>
        /// <param name="SegmentOwnerSubCustomerId">Initial value of <see cref="AffiliateRosterInput.SegmentOwnerSubCustomerId"/>.</param>
        /// <param name="FirstName">Initial value of <see cref="AffiliateRosterInput.FirstName"/>.</param>
        /// <param name="LastName">Initial value of <see cref="AffiliateRosterInput.LastName"/>.</param>
        /// <param name="City">Initial value of <see cref="AffiliateRosterInput.City"/>.</param>
        /// <param name="JobTitle">Initial value of <see cref="AffiliateRosterInput.JobTitle"/>.</param>
        /// <param name="Email">Initial value of <see cref="AffiliateRosterInput.Email"/>.</param>
        /// <param name="StateCode">Initial value of <see cref="AffiliateRosterInput.StateCode"/>.</param>
        /// <param name="CountryCode">Initial value of <see cref="AffiliateRosterInput.CountryCode"/>.</param>
        /// <param name="RoleCode">Initial value of <see cref="AffiliateRosterInput.RoleCode"/>.</param>
        /// <param name="SortField">Initial value of <see cref="AffiliateRosterInput.SortField"/>.</param>
        /// <param name="Ascending">Initial value of <see cref="AffiliateRosterInput.Ascending"/>.</param>
        /// <param name="NewlyAddedMemberIdentifier">Initial value of <see cref="AffiliateRosterInput.NewlyAddedMemberIdentifier"/>.</param>
        /// <param name="PageNumber">Initial value of <see cref="AffiliateRosterInput.PageNumber"/>.</param>
        /// <param name="PageSize">Initial value of <see cref="AffiliateRosterInput.PageSize"/>.</param>
        public static AffiliateRosterInput CreateAffiliateRosterInput(string InternalKey, string NavigationKey, string SegmentOwnerMasterCustomerId, int SegmentOwnerSubCustomerId, string FirstName, string LastName, string City, string JobTitle, string Email, string StateCode, string CountryCode, string RoleCode, string SortField, bool Ascending, string NewlyAddedMemberIdentifier, int PageNumber, int PageSize)
        {
            // Creates the object with the parameterless constructor and then assigns all seventeen
            // values through the public setters in parameter order. Each value is therefore
            // checked and announced exactly as a later assignment would be. The order of
            // assignments does not affect the result, because no setter reads another property.
            AffiliateRosterInput affiliateRosterInput = new AffiliateRosterInput();
            // The key field of a new object starts null. A null InternalKey therefore equals the
            // current value, skips the setter body and stays null with no ConstraintException. Any
            // non-null string is validated and stored.
            affiliateRosterInput.InternalKey = InternalKey;
            affiliateRosterInput.NavigationKey = NavigationKey;
            affiliateRosterInput.SegmentOwnerMasterCustomerId = SegmentOwnerMasterCustomerId;
            // The int argument converts implicitly to Nullable<int>. Right after the factory, this
            // property, Ascending, PageNumber and PageSize are never null, though later
            // assignments can set any of them to null.
            affiliateRosterInput.SegmentOwnerSubCustomerId = SegmentOwnerSubCustomerId;
            // String arguments for nullable columns may be null. On a fresh object a null leaves
            // the field null without raising any notice, because it matches the default.
            affiliateRosterInput.FirstName = FirstName;
            affiliateRosterInput.LastName = LastName;
            affiliateRosterInput.City = City;
            affiliateRosterInput.JobTitle = JobTitle;
            affiliateRosterInput.Email = Email;
            affiliateRosterInput.StateCode = StateCode;
            affiliateRosterInput.CountryCode = CountryCode;
            affiliateRosterInput.RoleCode = RoleCode;
            affiliateRosterInput.SortField = SortField;
            affiliateRosterInput.Ascending = Ascending;
            affiliateRosterInput.NewlyAddedMemberIdentifier = NewlyAddedMemberIdentifier;
            // Page values are stored as given with no range check. For example, PageNumber 0 with
            // PageSize 25 is kept as exactly 0 and 25, and a negative number is kept too.
            affiliateRosterInput.PageNumber = PageNumber;
            affiliateRosterInput.PageSize = PageSize;
            // During construction, each non-null argument raised one before/after notice pair,
            // because it differed from the field's null default.
            return affiliateRosterInput;
        }
        #region Primitive Properties
    
        /// <Summary>
        /// Column InternalKey, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: No
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal values return early, so reassigning the same key raises no notices. The
                // comparison uses string contents, not reference identity.
                if (_InternalKey != value)
                {
                    
                    // The before-change notice runs while the old key is still in the field; the
                    // after-change notice runs once the new key is stored.
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false tells SetValidValue the column is required, so a null key
                    // throws ConstraintException before the field is touched. The after-change
                    // notice is then never raised, even though the before-change notice already
                    // was.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Holds this entity's only key column; the EdmScalarProperty attribute above marks it as
        /// the entity key and refuses nulls.
        /// </summary>
        private string _InternalKey;
    
        /// <Summary>
        /// Column NavigationKey, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // String inequality is ordinal and case-sensitive, so "Key" and "key" count as
                // different and raise a notice pair.
                if (_NavigationKey != value)
                {
                    
                    this.ReportPropertyChanging("NavigationKey");
                    // With true, SetValidValue passes null through, so this column can be cleared
                    // back to null after holding a value.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <Summary>
        /// Column SegmentOwnerMasterCustomerId, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string SegmentOwnerMasterCustomerId
        {
            get
            {
                return _SegmentOwnerMasterCustomerId;
            }
            set
            {
                // Only a real change gets past this check, so listeners never see a notice pair
                // for an assignment that leaves the value as it was.
                if (_SegmentOwnerMasterCustomerId != value)
                {
                    
                    this.ReportPropertyChanging("SegmentOwnerMasterCustomerId");
                    // Stored as a nullable string, separate from the integer
                    // SegmentOwnerSubCustomerId. The two are set and checked independently, and
                    // nothing here ties one to the other.
                    _SegmentOwnerMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SegmentOwnerMasterCustomerId");
                }
            }
        }
        private string _SegmentOwnerMasterCustomerId;
    
        /// <Summary>
        /// Column SegmentOwnerSubCustomerId, Nullable&lt;int&gt;
        /// </Summary>
        /// <value>
        /// Type: System.Nullable&lt;System.Int32&gt;
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<int> SegmentOwnerSubCustomerId
        {
            get
            {
                return _SegmentOwnerSubCustomerId;
            }
            set
            {
                // Lifted inequality on int?: null against 0 is a change, but 0 against 0 is not.
                // On an object made with the parameterless constructor, the first assignment of 0
                // therefore raises notices.
                if (_SegmentOwnerSubCustomerId != value)
                {
                    
                    this.ReportPropertyChanging("SegmentOwnerSubCustomerId");
                    // The Nullable<int> overload of SetValidValue has no nullability flag and
                    // returns the value as it is, so any int or null is accepted.
                    _SegmentOwnerSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SegmentOwnerSubCustomerId");
                }
            }
        }
        private Nullable<int> _SegmentOwnerSubCustomerId;
    
        /// <Summary>
        /// Column FirstName, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                // Comparison is ordinal and case-sensitive, so changing "ann" to "Ann" counts as a
                // change and raises notices.
                if (_FirstName != value)
                {
                    
                    this.ReportPropertyChanging("FirstName");
                    // Nullable column: null clears the name without error.
                    _FirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FirstName");
                }
            }
        }
        private string _FirstName;
    
        /// <Summary>
        /// Column LastName, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                // An empty string is different from null, so moving from null to "" raises a
                // notice pair.
                if (_LastName != value)
                {
                    
                    this.ReportPropertyChanging("LastName");
                    // SetValidValue with true decides only how null is handled; an empty string is
                    // accepted and stored as empty.
                    _LastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LastName");
                }
            }
        }
        private string _LastName;
    
        /// <Summary>
        /// Column City, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    
                    this.ReportPropertyChanging("City");
                    // No trimming or length check happens here, so leading and trailing spaces are
                    // stored exactly as given.
                    _City = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("City");
                }
            }
        }
        private string _City;
    
        /// <Summary>
        /// Column JobTitle, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                // The same skip-when-equal rule applies: a second assignment of an identical title
                // raises nothing.
                if (_JobTitle != value)
                {
                    
                    this.ReportPropertyChanging("JobTitle");
                    _JobTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("JobTitle");
                }
            }
        }
        private string _JobTitle;
    
        /// <Summary>
        /// Column Email, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Email
        {
            get
            {
                return _Email;
            }
            set
            {
                // Only the changing/changed pair marks an update, and it is raised only when the
                // new address string differs from the stored one.
                if (_Email != value)
                {
                    
                    this.ReportPropertyChanging("Email");
                    // No format check is made here, so any string is kept as given, including one
                    // without an @ sign.
                    _Email = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Email");
                }
            }
        }
        private string _Email;
    
        /// <Summary>
        /// Column StateCode, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string StateCode
        {
            get
            {
                return _StateCode;
            }
            set
            {
                if (_StateCode != value)
                {
                    
                    this.ReportPropertyChanging("StateCode");
                    // Codes are stored verbatim, with no lookup against a list and no case
                    // folding, so "ca" and "CA" are different values.
                    _StateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StateCode");
                }
            }
        }
        private string _StateCode;
    
        /// <Summary>
        /// Column CountryCode, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    
                    this.ReportPropertyChanging("CountryCode");
                    // Like StateCode, a country code is accepted as any string or null, with no
                    // length limit checked here.
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CountryCode");
                }
            }
        }
        private string _CountryCode;
    
        /// <Summary>
        /// Column RoleCode, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string RoleCode
        {
            get
            {
                return _RoleCode;
            }
            set
            {
                if (_RoleCode != value)
                {
                    
                    this.ReportPropertyChanging("RoleCode");
                    // A null clears the stored role code without error because the column is
                    // marked nullable.
                    _RoleCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RoleCode");
                }
            }
        }
        private string _RoleCode;
    
        /// <Summary>
        /// Column SortField, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string SortField
        {
            get
            {
                return _SortField;
            }
            set
            {
                if (_SortField != value)
                {
                    
                    this.ReportPropertyChanging("SortField");
                    // Any string is accepted; nothing here checks it against the names of the
                    // other properties.
                    _SortField = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SortField");
                }
            }
        }
        private string _SortField;
    
        /// <Summary>
        /// Column Ascending, Nullable&lt;bool&gt;
        /// </Summary>
        /// <value>
        /// Type: System.Nullable&lt;System.Boolean&gt;
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<bool> Ascending
        {
            get
            {
                return _Ascending;
            }
            set
            {
                // Null and false are distinct values here, so moving from null to false raises a
                // notice pair.
                if (_Ascending != value)
                {
                    
                    this.ReportPropertyChanging("Ascending");
                    // The Nullable<bool> overload returns the value unchanged, so null, true and
                    // false are all stored as given.
                    _Ascending = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Ascending");
                }
            }
        }
        private Nullable<bool> _Ascending;
    
        /// <Summary>
        /// Column NewlyAddedMemberIdentifier, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string NewlyAddedMemberIdentifier
        {
            get
            {
                return _NewlyAddedMemberIdentifier;
            }
            set
            {
                if (_NewlyAddedMemberIdentifier != value)
                {
                    
                    this.ReportPropertyChanging("NewlyAddedMemberIdentifier");
                    // Treated as an opaque nullable string; nothing in this class compares it with
                    // other members.
                    _NewlyAddedMemberIdentifier = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NewlyAddedMemberIdentifier");
                }
            }
        }
        private string _NewlyAddedMemberIdentifier;
    
        /// <Summary>
        /// Column PageNumber, Nullable&lt;int&gt;
        /// </Summary>
        /// <value>
        /// Type: System.Nullable&lt;System.Int32&gt;
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<int> PageNumber
        {
            get
            {
                return _PageNumber;
            }
            set
            {
                // For example, going from 2 to 3 passes this check and raises one notice pair;
                // assigning 3 again is skipped.
                if (_PageNumber != value)
                {
                    
                    this.ReportPropertyChanging("PageNumber");
                    // No lower or upper bound applies, and the value passes through unchanged,
                    // including 0 and negative numbers.
                    _PageNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PageNumber");
                }
            }
        }
        private Nullable<int> _PageNumber;
    
        /// <Summary>
        /// Column PageSize, Nullable&lt;int&gt;
        /// </Summary>
        /// <value>
        /// Type: System.Nullable&lt;System.Int32&gt;
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<int> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                // Setting PageSize from 25 to null counts as a change and raises notices; null to
                // null does not.
                if (_PageSize != value)
                {
                    
                    this.ReportPropertyChanging("PageSize");
                    // Like PageNumber, nothing here stops a size of 0 or a negative size from
                    // being stored.
                    _PageSize = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PageSize");
                }
            }
        }
        /// <summary>
        /// Backing store for PageSize; within this class it is written only by the setter above.
        /// </summary>
        private Nullable<int> _PageSize;

        #endregion
    }

}
