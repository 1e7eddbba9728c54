/*
 * Defines the Entity Framework input entity that carries the parameters for a product search on
 * mobile. The static factory builds an empty instance and then assigns each argument through its
 * public property. Each property setter runs the same steps: skip if the value is unchanged,
 * report the change as starting, validate and store the value, then report it as finished.
 * InternalKey is the entity key and must not be null; every other property is nullable, so any of
 * them can be left unset on an instance that is deserialized rather than built by the factory.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;

    /// <summary>
    /// Source - This stored procedure will return the result set for the products containing a given search text. This procedure will not return any result if any of input parameters are null or does not meet the requirement
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "MobileGetProductListWithSearchInput")]
    public class MobileGetProductListWithSearchInput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileGetProductListWithSearchInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsMember">Initial value of the IsMember property.</param>
        /// <param name="IsStaffMember">Initial value of the IsStaffMember property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="OrgID">Initial value of the OrgID property.</param>
        /// <param name="OrgUnitID">Initial value of the OrgUnitID property.</param>
        /// <param name="ProductClassCode">Initial value of the ProductClassCode property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="QualifiedRateStructure">Initial value of the QualifiedRateStructure property.</param>
        /// <param name="SearchTerm">Initial value of the SearchTerm property.</param>
        /// <param name="FeaturedProductsOnly">Initial value of the FeaturedProductsOnly property.</param>
        public static MobileGetProductListWithSearchInput CreateMobileGetProductListWithSearchInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsMember, global::System.Boolean IsStaffMember, global::System.Int32 ItemsPerPage, global::System.String OrgID, global::System.String OrgUnitID, global::System.String ProductClassCode, global::System.Int32 StartIndex, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String QualifiedRateStructure, global::System.String SearchTerm, global::System.Boolean FeaturedProductsOnly)
        {
            // The instance starts with every backing field at its default (null strings and null
            // nullables), so each assignment below is a change from null and goes through the full
            // notify path.
            MobileGetProductListWithSearchInput mobileGetProductListWithSearchInput = new MobileGetProductListWithSearchInput();
            // On a fresh instance a null InternalKey is not rejected here: the setter compares
            // null with null, finds no change and skips SetValidValue, so the key stays null
            // without an exception.
            mobileGetProductListWithSearchInput.InternalKey = InternalKey;
            mobileGetProductListWithSearchInput.NavigationKey = NavigationKey;
            mobileGetProductListWithSearchInput.IsMember = IsMember;
            mobileGetProductListWithSearchInput.IsStaffMember = IsStaffMember;
            // The factory takes plain Int32 and Boolean arguments, which convert implicitly to the
            // nullable properties, so an instance built here always has HasValue set for IsMember,
            // IsStaffMember, ItemsPerPage, StartIndex, SubCustomerId and FeaturedProductsOnly.
            mobileGetProductListWithSearchInput.ItemsPerPage = ItemsPerPage;
            mobileGetProductListWithSearchInput.OrgID = OrgID;
            mobileGetProductListWithSearchInput.OrgUnitID = OrgUnitID;
            mobileGetProductListWithSearchInput.ProductClassCode = ProductClassCode;
            mobileGetProductListWithSearchInput.StartIndex = StartIndex;
            mobileGetProductListWithSearchInput.MasterCustomerId = MasterCustomerId;
            mobileGetProductListWithSearchInput.SubCustomerId = SubCustomerId;
            mobileGetProductListWithSearchInput.QualifiedRateStructure = QualifiedRateStructure;
            mobileGetProductListWithSearchInput.SearchTerm = SearchTerm;
            // String arguments such as SearchTerm are stored as given, including null or empty,
            // because their setters validate with nullability allowed.
            mobileGetProductListWithSearchInput.FeaturedProductsOnly = FeaturedProductsOnly;
            // The object is returned detached; nothing here attaches it to a context or checks
            // that the values are consistent with one another.
            return mobileGetProductListWithSearchInput;
        }
        #endregion

        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Returns the stored key unchanged; it is null only if no non-null value has ever been
            // set.
            get
            {
                return this._InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string (for example
                // "A1" over "A1") raises no change notifications and leaves the field as it is.
                if (this._InternalKey != value)
                {
                    // Reported while the old value is still in the field, so anything observing
                    // the change can read the previous key before it is overwritten.
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false marks the value as non-nullable; the library's SetValidValue
                    // throws a ConstraintException for a null string in that case, and the field
                    // keeps its old value.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    // Sent only after the new value is stored, so the before and after reports
                    // always bracket exactly one write.
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key, the only property whose EDM mapping is non-nullable
        /// and marked EntityKeyProperty.
        /// </summary>
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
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
                    // Passing true lets null through unchanged, so clearing NavigationKey is
                    // allowed and still reported as a change when the previous value was non-null.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsMember
        {
            get
            {
                return _IsMember;
            }
            set
            {
                // The lifted comparison treats null and a value as different: going from null to
                // false fires both notifications, while false to false or null to null fires none.
                if (_IsMember != value)
                {
                    this.ReportPropertyChanging("IsMember");
                    // The nullable overload of SetValidValue does no range or null check; it hands
                    // back the value it is given.
                    this._IsMember = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsMember");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsMember;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsStaffMember
        {
            get
            {
                return _IsStaffMember;
            }
            set
            {
                if (_IsStaffMember != value)
                {
                    this.ReportPropertyChanging("IsStaffMember");
                    this._IsStaffMember = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsStaffMember");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsStaffMember;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                // No bounds are applied, so zero or a negative count is stored as it is; any range
                // check is left to whatever consumes this input.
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
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String OrgID
        {
            get
            {
                return this._OrgID;
            }
            set
            {
                if (this._OrgID != value)
                {
                    this.ReportPropertyChanging("OrgID");
                    // Same nullable string path as the other optional strings: change check,
                    // changing report, store, changed report.
                    this._OrgID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgID");
                }
            }
        }
        private global::System.String _OrgID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String OrgUnitID
        {
            get
            {
                return this._OrgUnitID;
            }
            set
            {
                if (this._OrgUnitID != value)
                {
                    this.ReportPropertyChanging("OrgUnitID");
                    this._OrgUnitID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgUnitID");
                }
            }
        }
        private global::System.String _OrgUnitID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String ProductClassCode
        {
            get
            {
                return this._ProductClassCode;
            }
            set
            {
                if (this._ProductClassCode != value)
                {
                    this.ReportPropertyChanging("ProductClassCode");
                    this._ProductClassCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductClassCode");
                }
            }
        }
        private global::System.String _ProductClassCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                // Like ItemsPerPage, any Int32 is accepted, and changing it from 10 to 10 is a
                // no-op with no notifications.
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
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return this._MasterCustomerId;
            }
            set
            {
                if (this._MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    this._MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // SubCustomerId is an integer while MasterCustomerId is a string; each goes
                    // through its own SetValidValue overload.
                    this._SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String QualifiedRateStructure
        {
            get
            {
                return this._QualifiedRateStructure;
            }
            set
            {
                if (this._QualifiedRateStructure != value)
                {
                    this.ReportPropertyChanging("QualifiedRateStructure");
                    this._QualifiedRateStructure = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("QualifiedRateStructure");
                }
            }
        }
        private global::System.String _QualifiedRateStructure;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.String SearchTerm
        {
            get
            {
                return this._SearchTerm;
            }
            set
            {
                if (this._SearchTerm != value)
                {
                    this.ReportPropertyChanging("SearchTerm");
                    // An empty string and null are different values here, so switching between
                    // them counts as a change and is reported.
                    this._SearchTerm = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SearchTerm");
                }
            }
        }
        private global::System.String _SearchTerm;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> FeaturedProductsOnly
        {
            get
            {
                return _FeaturedProductsOnly;
            }
            set
            {
                // Three states are possible (null, true, false), and any move between two
                // different states is reported.
                if (_FeaturedProductsOnly != value)
                {
                    this.ReportPropertyChanging("FeaturedProductsOnly");
                    this._FeaturedProductsOnly = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("FeaturedProductsOnly");
                }
            }
        }
        /// <summary>
        /// Backing field is null until set; the factory always fills it from its Boolean argument.
        /// </summary>
        private Nullable<global::System.Boolean> _FeaturedProductsOnly;

        #endregion

    }
}
