/*
 * Holds one badge row as an Entity Framework object-layer entity. It carries a 64-bit key, an
 * optional numeric link to a cart item, and fifteen nullable text fields: who added or changed the
 * row, a badge type code, and the holder's names, job, company, rate description and address. The
 * static factory fills an instance by assigning each value through the public setters, so creation
 * and later edits follow the same path: compare, report changing, validate and store, report
 * changed. The DataContract and DataMember attributes let the entity go through data contract
 * serialization with object references preserved.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebShoppingCartItemBadge")]
    public class WebShoppingCartItemBadge : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebShoppingCartItemBadge object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="WebShoppingCartItemBadgeId">Initial value of the WebShoppingCartItemBadgeId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="WebShoppingCartItemId">Initial value of the WebShoppingCartItemId property.</param>
        /// <param name="BadgeTypeCodeString">Initial value of the BadgeTypeCodeString property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="CompanyName">Initial value of the CompanyName property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="FullName">Initial value of the FullName property.</param>
        /// <param name="JobTitle">Initial value of the JobTitle property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="NickName">Initial value of the NickName property.</param>
        /// <param name="PostalCode">Initial value of the PostalCode property.</param>
        /// <param name="RateCodeDescription">Initial value of the RateCodeDescription property.</param>
        /// <param name="State">Initial value of the State property.</param>
        public static WebShoppingCartItemBadge CreateWebShoppingCartItemBadge(global::System.String EntityGUID, global::System.Int64 WebShoppingCartItemBadgeId, global::System.String AddedBy, global::System.String ChangedBy, global::System.Int64 WebShoppingCartItemId, global::System.String BadgeTypeCodeString, global::System.String City, global::System.String CompanyName, global::System.String CountryCode, global::System.String FirstName, global::System.String FullName, global::System.String JobTitle, global::System.String LastName, global::System.String NickName, global::System.String PostalCode, global::System.String RateCodeDescription, global::System.String State)
        {
            // The factory takes every property as an argument, including the cart item link, which
            // arrives as a plain Int64. Because that long converts implicitly to Nullable<Int64>,
            // an instance built here always has a non-null WebShoppingCartItemId. A caller who
            // needs null there must set the property after the factory returns.
            WebShoppingCartItemBadge webShoppingCartItemBadge = new WebShoppingCartItemBadge();
            // Values go through the setters rather than straight into the backing fields, so each
            // one is compared and reported. On a fresh object the fields still hold their
            // defaults. A null string or a zero id therefore equals the current value, and its
            // setter does nothing. For example, passing WebShoppingCartItemBadgeId = 0 leaves the
            // field at 0 with no notification, while passing 42 fires the changing/changed pair
            // once.
            webShoppingCartItemBadge.EntityGUID = EntityGUID;
            // The key is assigned here, while the new object is not yet tracked by any context,
            // which is the point where changing it raises no objection.
            webShoppingCartItemBadge.WebShoppingCartItemBadgeId = WebShoppingCartItemBadgeId;
            webShoppingCartItemBadge.AddedBy = AddedBy;
            webShoppingCartItemBadge.ChangedBy = ChangedBy;
            webShoppingCartItemBadge.WebShoppingCartItemId = WebShoppingCartItemId;
            webShoppingCartItemBadge.BadgeTypeCodeString = BadgeTypeCodeString;
            webShoppingCartItemBadge.City = City;
            webShoppingCartItemBadge.CompanyName = CompanyName;
            webShoppingCartItemBadge.CountryCode = CountryCode;
            webShoppingCartItemBadge.FirstName = FirstName;
            webShoppingCartItemBadge.FullName = FullName;
            webShoppingCartItemBadge.JobTitle = JobTitle;
            webShoppingCartItemBadge.LastName = LastName;
            webShoppingCartItemBadge.NickName = NickName;
            webShoppingCartItemBadge.PostalCode = PostalCode;
            webShoppingCartItemBadge.RateCodeDescription = RateCodeDescription;
            webShoppingCartItemBadge.State = State;
            // Returns a new instance that this method never attaches to a context; adding it to
            // one is left to the caller.
            return webShoppingCartItemBadge;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            // Returns the stored string unchanged; nothing supplies a default, so a value that was
            // never set reads as null.
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String inequality compares contents, not references. Assigning an equal string
                // therefore skips both notifications, and this property is not reported as
                // modified.
                if (_EntityGUID != value)
                {
                    // The changing notice has to come before the field is written and the changed
                    // notice after it, so the inherited tracking can capture the old value before
                    // it is lost.
                    ReportPropertyChanging("EntityGUID");
                    // Passing true as the second argument to SetValidValue allows null, which
                    // matches IsNullable=true on the mapping attribute; with false, a null would
                    // be rejected with an exception.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Writing this field directly would bypass change reporting, so other members of the class
        /// should assign through the property.
        /// </summary>
        private global::System.String _EntityGUID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 WebShoppingCartItemBadgeId
        {
            // Returns the key value, which is 0 until assigned because an Int64 field defaults to
            // zero.
            get
            {
                return _WebShoppingCartItemBadgeId;
            }
            set
            {
                // This is the entity key (EntityKeyProperty=true, IsNullable=false), which is why
                // it is a plain Int64 rather than a nullable one.
                if (_WebShoppingCartItemBadgeId != value)
                {
                    // Reporting a change to a key property is where Entity Framework objects if
                    // the entity is already tracked in a state other than Added. Set the key
                    // before attaching, not after.
                    ReportPropertyChanging("WebShoppingCartItemBadgeId");
                    // The value-type overload of SetValidValue has no null to check, so any Int64
                    // is stored, including 0 and negative values.
                    _WebShoppingCartItemBadgeId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebShoppingCartItemBadgeId");
                }
            }
        }
        private global::System.Int64 _WebShoppingCartItemBadgeId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    // AddedBy, like ChangedBy below, holds whatever the caller assigns; nothing in
                    // this class fills in either audit field automatically.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> WebShoppingCartItemId
        {
            // Returns null when no cart item id has been set, so readers must check HasValue
            // before using Value.
            get
            {
                return _WebShoppingCartItemId;
            }
            set
            {
                // The comparison is lifted over Nullable<Int64>. Null against null counts as equal
                // and is skipped. Null against 7, or 7 against 8, counts as a change and is
                // reported.
                if (_WebShoppingCartItemId != value)
                {
                    ReportPropertyChanging("WebShoppingCartItemId");
                    // The nullable overload of SetValidValue accepts null, so clearing the link is
                    // allowed.
                    _WebShoppingCartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebShoppingCartItemId");
                }
            }
        }
        /// <summary>
        /// Only the raw id of the linked item is kept. The navigation region is empty, so no
        /// related object is exposed, and fetching the item by this id is left to the caller.
        /// </summary>
        private Nullable<global::System.Int64> _WebShoppingCartItemId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BadgeTypeCodeString
        {
            get
            {
                return _BadgeTypeCodeString;
            }
            set
            {
                if (_BadgeTypeCodeString != value)
                {
                    ReportPropertyChanging("BadgeTypeCodeString");
                    // The badge type code is stored as free text. This setter neither parses it
                    // nor checks it against any list of codes.
                    _BadgeTypeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgeTypeCodeString");
                }
            }
        }
        private global::System.String _BadgeTypeCodeString;
    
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
                    // No length or format rule is applied here. SetValidValue with nullable set to
                    // true only decides whether null is acceptable, and it is.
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
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                // An empty string and null count as different values here. Setting "" on a field
                // that holds null therefore fires both notifications, and the two values stay
                // distinct when saved.
                if (_CountryCode != value)
                {
                    ReportPropertyChanging("CountryCode");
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
                    // FullName is stored on its own. Nothing in this class builds it from
                    // FirstName and LastName, so the three can disagree unless callers keep them
                    // in step.
                    ReportPropertyChanging("FullName");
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
                    // Because the postal code is a string, leading zeros and letters are kept
                    // exactly as given.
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
                    // Like the other text setters, this one stores the value without trimming or
                    // case changes, so " A" and "A" count as different values.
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
                    // Each setter reports changes using its property name as a string literal.
                    // Renaming a property therefore means updating the strings passed to
                    // ReportPropertyChanging and ReportPropertyChanged to match, or change
                    // tracking will name a member that does not exist.
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                }
            }
        }
        /// <summary>
        /// Backing field for State; like every field here, it starts as its type's default until a
        /// setter runs.
        /// </summary>
        private global::System.String _State;

        #endregion
    
        #region Complex Properties
        #endregion
    
        #region Navigation Properties
        #endregion

    }
}
