/*
 * Defines an Entity Framework entity keyed by the pair CustomerId and MilerelUserId, both
 * non-nullable, with six nullable strings and no flag property. The factory fills all eight
 * properties through their setters. Every setter follows the same steps: compare, report changing,
 * validate through StructuralObject.SetValidValue, store, report changed. The serialization
 * attributes let the entity travel by data contract with references preserved, or by binary
 * serialization.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {

    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Interfaces;
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShptMyMember")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ShptMyMember : BusinessEntity {

        #region Factory Method
    	/// <summary>
    	/// Create a new ShptMyMember object.
    	/// </summary>
    	/// <param name="CustomerId">Initial value of the CustomerId property.</param>
    	/// <param name="MilerelUserId">Initial value of the MilerelUserId property.</param>
    	/// <param name="NetworkUserId">Initial value of the NetworkUserId property.</param>
    	/// <param name="Organization">Initial value of the Organization property.</param>
    	/// <param name="SiteCollection">Initial value of the SiteCollection property.</param>
    	/// <param name="SiteUrl">Initial value of the SiteUrl property.</param>
    	/// <param name="Subsidiary">Initial value of the Subsidiary property.</param>
    	/// <param name="UserName">Initial value of the UserName property.</param>
        public static ShptMyMember CreateShptMyMember(global::System.String CustomerId, global::System.String MilerelUserId, global::System.String NetworkUserId, global::System.String Organization, global::System.String SiteCollection, global::System.String SiteUrl, global::System.String Subsidiary, global::System.String UserName) {
            // Both CustomerId and MilerelUserId are key parts, and each throws on null in its
            // setter. Either one null aborts creation.
            ShptMyMember shptMyMember = new ShptMyMember();
            // CustomerId is set first, so a null CustomerId throws before MilerelUserId is even
            // checked.
            shptMyMember.CustomerId = CustomerId;
            // The setters compare before they validate, and a fresh object holds null in both key
            // fields. A null key argument therefore equals the current value and skips
            // SetValidValue, so creation with a null key part does not throw. The null check only
            // fires when a non-null key part is later set to null.
            shptMyMember.MilerelUserId = MilerelUserId;
            shptMyMember.NetworkUserId = NetworkUserId;
            shptMyMember.Organization = Organization;
            shptMyMember.SiteCollection = SiteCollection;
            shptMyMember.SiteUrl = SiteUrl;
            shptMyMember.Subsidiary = Subsidiary;
            // The order of the eight assignments has no effect on the result, because no setter
            // reads another property.
            shptMyMember.UserName = UserName;
            // The object is returned without being added to any context.
            return shptMyMember;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerId
        {
            get
            {
                return _CustomerId;
            }
            set
            {
                // This is a value comparison, so assigning "C1" over "C1" leaves the object
                // untouched and raises nothing.
                if (_CustomerId != value)
                {
                    // The change is reported before the field changes, so a listener still sees
                    // the old key part.
                    this.ReportPropertyChanging("CustomerId");
                    // Passing false rejects null for the first part of the composite key
                    // CustomerId and MilerelUserId.
                    _CustomerId = StructuralObject.SetValidValue(value, false);
                    // This line is only reached after a successful store, so a rejected null
                    // produces a changing notice with no matching changed notice.
                    this.ReportPropertyChanged("CustomerId");
                }
            }
        }
        /// <summary>
        /// First key part; it is null on a new instance until a non-null value is assigned.
        /// </summary>
        private global::System.String _CustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MilerelUserId
        {
            get
            {
                return _MilerelUserId;
            }
            set
            {
                // Example: with MilerelUserId "U7", setting "U7" again skips everything, while
                // setting null enters the branch and then fails validation.
                if (_MilerelUserId != value)
                {
                    this.ReportPropertyChanging("MilerelUserId");
                    // Passing false rejects null for the second key part; if validation fails, the
                    // field keeps its previous value.
                    _MilerelUserId = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("MilerelUserId");
                }
            }
        }
        /// <summary>
        /// Second key part; together with _CustomerId it forms the identity that the key attributes
        /// declare.
        /// </summary>
        private global::System.String _MilerelUserId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NetworkUserId
        {
            get
            {
                return _NetworkUserId;
            }
            set
            {
                // The comparison is by content, so only a real change of NetworkUserId raises
                // notifications.
                if (_NetworkUserId != value)
                {
                    this.ReportPropertyChanging("NetworkUserId");
                    // Because the property is nullable, null clears the value without error.
                    _NetworkUserId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NetworkUserId");
                }
            }
        }
        /// <summary>
        /// Backing field; it starts null and stays null if the factory is given null.
        /// </summary>
        private global::System.String _NetworkUserId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Organization
        {
            get
            {
                return _Organization;
            }
            set
            {
                if (_Organization != value)
                {
                    this.ReportPropertyChanging("Organization");
                    // Null is accepted; any string, including an empty one, is stored as given.
                    _Organization = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Organization");
                }
            }
        }
        private global::System.String _Organization;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SiteCollection
        {
            get
            {
                return _SiteCollection;
            }
            set
            {
                if (_SiteCollection != value)
                {
                    this.ReportPropertyChanging("SiteCollection");
                    // The value is stored as given; nothing here ties it to SiteUrl or any other
                    // field.
                    _SiteCollection = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SiteCollection");
                }
            }
        }
        private global::System.String _SiteCollection;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SiteUrl
        {
            get
            {
                return _SiteUrl;
            }
            set
            {
                if (_SiteUrl != value)
                {
                    this.ReportPropertyChanging("SiteUrl");
                    // Passing true permits null; no format check is made on the URL string.
                    _SiteUrl = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SiteUrl");
                }
            }
        }
        private global::System.String _SiteUrl;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Subsidiary
        {
            get
            {
                return _Subsidiary;
            }
            set
            {
                if (_Subsidiary != value)
                {
                    this.ReportPropertyChanging("Subsidiary");
                    // Nullable, like the other non-key strings.
                    _Subsidiary = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Subsidiary");
                }
            }
        }
        private global::System.String _Subsidiary;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserName
        {
            get
            {
                return _UserName;
            }
            set
            {
                if (_UserName != value)
                {
                    this.ReportPropertyChanging("UserName");
                    // Nullable; this setter applies no length or format limit.
                    _UserName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("UserName");
                }
            }
        }
        /// <summary>
        /// Backing field for UserName; it is null until a non-null value is assigned.
        /// </summary>
        private global::System.String _UserName;

        #endregion
    }
}
