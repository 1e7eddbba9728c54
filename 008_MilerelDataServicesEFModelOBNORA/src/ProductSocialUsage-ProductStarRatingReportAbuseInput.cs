#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductSocialUsage")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ProductSocialUsage : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new ProductSocialUsage object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="ProductSocialUsageId">Initial value of the ProductSocialUsageId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="SocialControlType">Initial value of the SocialControlType property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        public static ProductSocialUsage CreateProductSocialUsage(global::System.String EntityGUID, global::System.Int64 ProductSocialUsageId, global::System.String AddedBy, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String SocialControlType, global::System.Int64 ProductId)
        {
            // The factory uses the parameterless constructor and then assigns every value through
            // its setter. Each value therefore goes through the same equality guard, change
            // reporting and SetValidValue call as a later edit would. The Int32 and Int64
            // parameters widen implicitly into the Nullable properties, so an object built here
            // never has a null SubCustomerId or ProductId.
            ProductSocialUsage productSocialUsage = new ProductSocialUsage();
            // The assignments run in parameter order and none reads another property, so
            // reordering them only changes the order of the change notifications.
            productSocialUsage.EntityGUID = EntityGUID;
            // A key of 0 equals the field's default, so the setter guard is false and no
            // notification is raised for it.
            productSocialUsage.ProductSocialUsageId = ProductSocialUsageId;
            productSocialUsage.AddedBy = AddedBy;
            productSocialUsage.MasterCustomerId = MasterCustomerId;
            // The Int32 argument converts to Nullable<Int32> here, so the stored value always has
            // a value after the factory runs.
            productSocialUsage.SubCustomerId = SubCustomerId;
            productSocialUsage.SocialControlType = SocialControlType;
            productSocialUsage.ProductId = ProductId;
            // This method only constructs and fills the object. Nothing here attaches it to a
            // context or persists it.
            return productSocialUsage;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EntityGUID
        {
            // The getter returns the backing field directly, with no validation or conversion on
            // read.
            get
            {
                return _EntityGUID;
            }
            set
            {
                // For strings, != compares contents, so assigning an equal string skips both
                // notifications and the SetValidValue call.
                if (_EntityGUID != value)
                {
                    // The changing report comes before the field is overwritten, so anything
                    // handling it still reads the old value.
                    this.ReportPropertyChanging("EntityGUID");
                    // Passing true lets SetValidValue accept null. The string is otherwise stored
                    // as given, with no trimming or length check.
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    // The changed report follows the store, so a handler now reads the new value.
                    this.ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Starts as null until the factory or a caller sets it.
        /// </summary>
        private global::System.String _EntityGUID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 ProductSocialUsageId
        {
            get
            {
                return _ProductSocialUsageId;
            }
            set
            {
                // Int64 comparison by value. Writing the current value again raises nothing.
                if (_ProductSocialUsageId != value)
                {
                    this.ReportPropertyChanging("ProductSocialUsageId");
                    // The value-type overload of SetValidValue takes no nullability flag. A
                    // non-nullable Int64 can never be null, so the key has no null case to check.
                    _ProductSocialUsageId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductSocialUsageId");
                }
            }
        }
        /// <summary>
        /// Entity key field. It starts at 0, which is why a factory call with key 0 produces no
        /// change report for it.
        /// </summary>
        private global::System.Int64 _ProductSocialUsageId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // Same value-equality guard as the other string properties. An unchanged AddedBy
                // leaves the object's change reports untouched.
                if (_AddedBy != value)
                {
                    this.ReportPropertyChanging("AddedBy");
                    // Nullable string, so null clears the value without error.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                // Returned as stored. This string is not parsed or checked against any other
                // property.
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // Accepts null through the true flag, like the other nullable strings in this
                    // class.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The comparison is the lifted Nullable operator. Null compared with null counts
                // as equal, but null compared with 0 does not, so setting 0 on a fresh object
                // raises both notifications.
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // Nullability here comes only from the Nullable<Int32> type, because the
                    // value-type overload takes no flag.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// Defaults to null, a state the factory never leaves because it always passes an Int32.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _SubCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SocialControlType
        {
            get
            {
                // Returned as stored. No set of allowed values is enforced in this class.
                return _SocialControlType;
            }
            set
            {
                if (_SocialControlType != value)
                {
                    this.ReportPropertyChanging("SocialControlType");
                    // Any string, including null or an empty string, is stored as given.
                    _SocialControlType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SocialControlType");
                }
            }
        }
        private global::System.String _SocialControlType;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Nullable comparison: moving from a value to null, or from null to a value,
                // counts as a change.
                if (_ProductId != value)
                {
                    this.ReportPropertyChanging("ProductId");
                    // This ProductId belongs to ProductSocialUsage only. ProductStarRating
                    // declares its own property and field of the same name.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// Backing field for the nullable product id, null until assigned.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ProductId;

        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductStarRating")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ProductStarRating : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new ProductStarRating object.
        /// </summary>
        /// <param name="ProductStarRatingId">Initial value of the ProductStarRatingId property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="ReviewDate">Initial value of the ReviewDate property.</param>
        /// <param name="ReviewerName">Initial value of the ReviewerName property.</param>
        /// <param name="StarRating">Initial value of the StarRating property.</param>
        /// <param name="RatingTitle">Initial value of the RatingTitle property.</param>
        public static ProductStarRating CreateProductStarRating(global::System.Int64 ProductStarRatingId, global::System.String Comments, global::System.Int64 ProductId, global::System.DateTime ReviewDate, global::System.String ReviewerName, global::System.Int32 StarRating, global::System.String RatingTitle)
        {
            // The factory widens DateTime ReviewDate and Int32 StarRating into Nullable
            // properties, so after it runs neither is null. StarRating has no range check, so a
            // value such as 7 or -1 is stored as passed.
            ProductStarRating productStarRating = new ProductStarRating();
            // Key assignment. A key of 0 matches the default and raises no change report.
            productStarRating.ProductStarRatingId = ProductStarRatingId;
            productStarRating.Comments = Comments;
            productStarRating.ProductId = ProductId;
            // ReviewDate is stored exactly as passed. The code does not convert it to another time
            // zone or kind.
            productStarRating.ReviewDate = ReviewDate;
            productStarRating.ReviewerName = ReviewerName;
            productStarRating.StarRating = StarRating;
            productStarRating.RatingTitle = RatingTitle;
            // Returns the filled object. Nothing here adds it to a context.
            return productStarRating;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 ProductStarRatingId
        {
            get
            {
                return _ProductStarRatingId;
            }
            set
            {
                if (_ProductStarRatingId != value)
                {
                    this.ReportPropertyChanging("ProductStarRatingId");
                    // Value-type overload with no nullability flag. A non-nullable key has nothing
                    // to reject.
                    _ProductStarRatingId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductStarRatingId");
                }
            }
        }
        /// <summary>
        /// Entity key field for this class, starting at 0.
        /// </summary>
        private global::System.Int64 _ProductStarRatingId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                // Equal comment text, compared by contents, produces no notifications.
                if (_Comments != value)
                {
                    this.ReportPropertyChanging("Comments");
                    // Null is allowed here, and the text has no length limit in this setter.
                    _Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Comments");
                }
            }
        }
        private global::System.String _Comments;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Lifted Nullable<Int64> comparison: null to 5 or 5 to null raises both reports,
                // and 5 to 5 raises none.
                if (_ProductId != value)
                {
                    this.ReportPropertyChanging("ProductId");
                    // Null is governed only by the Nullable type.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ProductId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ReviewDate
        {
            get
            {
                return _ReviewDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores DateTimeKind. Assigning the
                // same instant with a different Kind therefore counts as no change, and the stored
                // Kind stays as it was.
                if (_ReviewDate != value)
                {
                    this.ReportPropertyChanging("ReviewDate");
                    // The date is stored with its Kind and ticks untouched.
                    _ReviewDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ReviewDate");
                }
            }
        }
        /// <summary>
        /// Null until set. The factory always fills it because its parameter is a non-nullable
        /// DateTime.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _ReviewDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReviewerName
        {
            get
            {
                return _ReviewerName;
            }
            set
            {
                // Compared by string contents, so re-assigning the same name is a no-op.
                if (_ReviewerName != value)
                {
                    this.ReportPropertyChanging("ReviewerName");
                    // Nullable string: null is accepted and stored.
                    _ReviewerName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ReviewerName");
                }
            }
        }
        private global::System.String _ReviewerName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> StarRating
        {
            get
            {
                return _StarRating;
            }
            set
            {
                // No bounds are enforced here. Any Int32 or null passes the guard and is stored.
                if (_StarRating != value)
                {
                    this.ReportPropertyChanging("StarRating");
                    // Value-type overload with no nullability flag, so the rating is stored as
                    // given.
                    _StarRating = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StarRating");
                }
            }
        }
        /// <summary>
        /// Starts as null. The factory's Int32 parameter always gives it a value.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _StarRating;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RatingTitle
        {
            get
            {
                return _RatingTitle;
            }
            set
            {
                // Unchanged title text raises no notifications.
                if (_RatingTitle != value)
                {
                    this.ReportPropertyChanging("RatingTitle");
                    // Null accepted via the true flag.
                    _RatingTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RatingTitle");
                }
            }
        }
        /// <summary>
        /// Backing field for RatingTitle, null by default.
        /// </summary>
        private global::System.String _RatingTitle;

        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductStarRatingAddNewInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ProductStarRatingAddNewInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new ProductStarRatingAddNewInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="StarRating">Initial value of the StarRating property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        /// <param name="RatingTitle">Initial value of the RatingTitle property.</param>
        public static ProductStarRatingAddNewInput CreateProductStarRatingAddNewInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int16 SubCustomerId, global::System.Int16 StarRating, global::System.String Comments, global::System.Int64 ProductId, global::System.String AddedOrModifiedBy, global::System.String RatingTitle)
        {
            // The factory widens the Int16 SubCustomerId and StarRating into Nullable<Int16>.
            // ProductId stays a plain Int64. InternalKey is assigned first, and it is the one
            // property here whose setter passes false to SetValidValue.
            ProductStarRatingAddNewInput productStarRatingAddNewInput = new ProductStarRatingAddNewInput();
            // On a new object the field starts null, so passing null leaves the guard false,
            // SetValidValue is not reached, and the key stays null without an exception.
            productStarRatingAddNewInput.InternalKey = InternalKey;
            productStarRatingAddNewInput.NavigationKey = NavigationKey;
            productStarRatingAddNewInput.MasterCustomerId = MasterCustomerId;
            // Int16 widens to Nullable<Int16>, so SubCustomerId always holds a value after
            // construction.
            productStarRatingAddNewInput.SubCustomerId = SubCustomerId;
            // Int16 widens to Nullable<Int16>, so StarRating always holds a value after
            // construction.
            productStarRatingAddNewInput.StarRating = StarRating;
            productStarRatingAddNewInput.Comments = Comments;
            // ProductId is non-nullable here, so the factory value replaces the default 0, and a 0
            // argument raises no report.
            productStarRatingAddNewInput.ProductId = ProductId;
            productStarRatingAddNewInput.AddedOrModifiedBy = AddedOrModifiedBy;
            productStarRatingAddNewInput.RatingTitle = RatingTitle;
            // Returns the filled input object without attaching it anywhere.
            return productStarRatingAddNewInput;
        }
    
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Only a real change reaches validation. For example, "abc" to "abc" does nothing.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw when given null. Going from "abc" to
                    // null fires ReportPropertyChanging, then SetValidValue throws, so
                    // ReportPropertyChanged never runs and the field keeps "abc".
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Key field, null until a non-null string is assigned.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Value comparison on strings, so repeating the same navigation key is silent.
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Null is accepted and stored.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Compared by contents. An identical customer id triggers no reports.
                if (_MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted comparison on Nullable<Int16>, so null and 0 count as different.
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // Null is governed only by the Nullable type.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// Null by default. The factory's Int16 argument always gives it a value.
        /// </summary>
        private global::System.Nullable<global::System.Int16> _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> StarRating
        {
            get
            {
                return _StarRating;
            }
            set
            {
                // This rating is Int16, narrower than ProductStarRating's Int32. The setter
                // applies no range check, so any Int16 or null is stored.
                if (_StarRating != value)
                {
                    this.ReportPropertyChanging("StarRating");
                    // Stored as given, with no clamping.
                    _StarRating = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StarRating");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _StarRating;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                if (_Comments != value)
                {
                    this.ReportPropertyChanging("Comments");
                    // The text is not trimmed or measured before being stored.
                    _Comments = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Comments");
                }
            }
        }
        private global::System.String _Comments;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Unlike the Nullable<Int64> ProductId on ProductSocialUsage and
                // ProductStarRating, this one cannot hold null, so 0 is its unset state.
                if (_ProductId != value)
                {
                    this.ReportPropertyChanging("ProductId");
                    // A plain Int64 has no null case for SetValidValue to reject.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// Defaults to 0 until the factory or a caller sets it.
        /// </summary>
        private global::System.Int64 _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                // Identical names compare equal, so no reports are raised.
                if (_AddedOrModifiedBy != value)
                {
                    this.ReportPropertyChanging("AddedOrModifiedBy");
                    // Null accepted via the true flag.
                    _AddedOrModifiedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RatingTitle
        {
            get
            {
                return _RatingTitle;
            }
            set
            {
                if (_RatingTitle != value)
                {
                    this.ReportPropertyChanging("RatingTitle");
                    // Nullable string: the title may be null.
                    _RatingTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RatingTitle");
                }
            }
        }
        /// <summary>
        /// Backing field for the input's RatingTitle, null until set.
        /// </summary>
        private global::System.String _RatingTitle;
    
        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductStarRatingIdParam")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ProductStarRatingIdParam : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new ProductStarRatingIdParam object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductStarRatingId">Initial value of the ProductStarRatingId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ProductStarRatingIdParam CreateProductStarRatingIdParam(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductStarRatingId, global::System.Boolean operationResult)
        {
            // Both ProductStarRatingId and operationResult are Nullable here, but the factory
            // takes non-nullable Int64 and Boolean. An object from this factory therefore has both
            // filled, and null appears only on a default-constructed object or through an explicit
            // setter call.
            ProductStarRatingIdParam productStarRatingIdParam = new ProductStarRatingIdParam();
            // Same rule as the other InternalKey setters: null is only rejected once the field
            // already holds a non-null string.
            productStarRatingIdParam.InternalKey = InternalKey;
            productStarRatingIdParam.NavigationKey = NavigationKey;
            productStarRatingIdParam.ProductStarRatingId = ProductStarRatingId;
            // The Boolean widens to Nullable<Boolean>, so false is stored as a real false, not
            // null.
            productStarRatingIdParam.operationResult = operationResult;
            // Returns the filled parameter object without attaching it to any context.
            return productStarRatingIdParam;
        }
    
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Only a changed key reaches the non-nullable validation step.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue reject null with an exception, after
                    // ReportPropertyChanging has already fired.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Key field for this parameter type, null by default.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Null accepted and stored.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductStarRatingId
        {
            get
            {
                return _ProductStarRatingId;
            }
            set
            {
                // Lifted comparison: null to 0 counts as a change, and 0 to 0 does not.
                if (_ProductStarRatingId != value)
                {
                    this.ReportPropertyChanging("ProductStarRatingId");
                    // Nullability depends only on the Nullable<Int64> type.
                    _ProductStarRatingId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductStarRatingId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ProductStarRatingId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Three states compare distinctly: null, true and false. For example, null to
                // false raises both reports.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The flag is stored as given. Null stays distinct from false.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null on a default-constructed object, and true or false after the factory runs.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
    
        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductStarRatingReportAbuseInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ProductStarRatingReportAbuseInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new ProductStarRatingReportAbuseInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductStarRatingId">Initial value of the ProductStarRatingId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static ProductStarRatingReportAbuseInput CreateProductStarRatingReportAbuseInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductStarRatingId, global::System.String MasterCustomerId, global::System.Int16 SubCustomerId, global::System.String AddedOrModifiedBy)
        {
            // ProductStarRatingId is a non-nullable Int64 here, while ProductStarRatingIdParam
            // declares it Nullable. The Int16 SubCustomerId widens to Nullable<Int16>, and
            // InternalKey is the key with the non-nullable setter.
            ProductStarRatingReportAbuseInput productStarRatingReportAbuseInput = new ProductStarRatingReportAbuseInput();
            // A null argument on a fresh object leaves the guard false, so no exception is raised
            // at this point.
            productStarRatingReportAbuseInput.InternalKey = InternalKey;
            productStarRatingReportAbuseInput.NavigationKey = NavigationKey;
            // An id of 0 matches the default and raises no report.
            productStarRatingReportAbuseInput.ProductStarRatingId = ProductStarRatingId;
            productStarRatingReportAbuseInput.MasterCustomerId = MasterCustomerId;
            // Widened Int16, so SubCustomerId is never null after the factory.
            productStarRatingReportAbuseInput.SubCustomerId = SubCustomerId;
            productStarRatingReportAbuseInput.AddedOrModifiedBy = AddedOrModifiedBy;
            // Returns the filled input object only. Nothing here saves or attaches it.
            return productStarRatingReportAbuseInput;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("InternalKey");
                    // Any non-null string is accepted. Null throws from SetValidValue once the
                    // field holds a value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Key field, null until set.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Null accepted via the true flag.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 ProductStarRatingId
        {
            get
            {
                return _ProductStarRatingId;
            }
            set
            {
                // Plain Int64 comparison. Repeating the current id does nothing.
                if (_ProductStarRatingId != value)
                {
                    this.ReportPropertyChanging("ProductStarRatingId");
                    // The non-nullable id has no null case to validate.
                    _ProductStarRatingId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductStarRatingId");
                }
            }
        }
        /// <summary>
        /// Starts at 0, the default for an unset id.
        /// </summary>
        private global::System.Int64 _ProductStarRatingId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // The customer id string may be null here.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted comparison on Nullable<Int16>: null and 0 count as different values.
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // Null is governed only by the Nullable type.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// Null by default. The factory always supplies a value.
        /// </summary>
        private global::System.Nullable<global::System.Int16> _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                // Identical strings compare equal and raise nothing.
                if (_AddedOrModifiedBy != value)
                {
                    this.ReportPropertyChanging("AddedOrModifiedBy");
                    // Null accepted and stored.
                    _AddedOrModifiedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        /// <summary>
        /// Backing field for AddedOrModifiedBy on the abuse-report input, null until set.
        /// </summary>
        private global::System.String _AddedOrModifiedBy;
    
        #endregion

    }

    #endregion

    
}

#pragma warning restore 1591
