/*
 * Defines an Entity Framework entity class for the conceptual type WebMembershipJoinProduct,
 * carrying fourteen scalar values of which only UniqueId is the entity key and declared
 * non-nullable. Each value lives in a private backing field behind a property. The property's
 * setter compares the incoming value with the stored one and, only when they differ, writes it
 * between the inherited ReportPropertyChanging and ReportPropertyChanged calls, so change tracking
 * sees both the old and the new value. The static factory builds an instance by running every
 * setter in turn, so it passes through the same checks as later assignments. Binary and
 * data-contract serialization are both enabled, the latter preserving object references.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebMembershipJoinProduct")]
    [System.Serializable()]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class WebMembershipJoinProduct : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebMembershipJoinProduct object.
        /// </summary>
        /// <param name="UniqueId">Initial value of the UniqueId property.</param>
        /// <param name="LanguageShort">Initial value of the LanguageShort property.</param>
        /// <param name="LargeImageFileName">Initial value of the LargeImageFileName property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="SmallImageFileName">Initial value of the SmallImageFileName property.</param>
        /// <param name="WebLongDescription">Initial value of the WebLongDescription property.</param>
        /// <param name="WebShortDescription">Initial value of the WebShortDescription property.</param>
        /// <param name="LockedForCurrency">Initial value of the LockedForCurrency property.</param>
        /// <param name="AddToCartFlag">Initial value of the AddToCartFlag property.</param>
        /// <param name="QuestionnaireTitle">Initial value of the QuestionnaireTitle property.</param>
        public static WebMembershipJoinProduct CreateWebMembershipJoinProduct(global::System.Int64 UniqueId, global::System.String LanguageShort, global::System.String LargeImageFileName, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String ProductCode, global::System.Int64 ProductId, global::System.String ShortName, global::System.String SmallImageFileName, global::System.String WebLongDescription, global::System.String WebShortDescription, global::System.String LockedForCurrency, global::System.Boolean AddToCartFlag, global::System.String QuestionnaireTitle)
        {
            // The new object starts with UniqueId at 0 and every other field null, so each setter
            // below reports a change only for an argument that differs from those defaults;
            // passing UniqueId 0 or a null LanguageShort leaves that property without any
            // notification.
            WebMembershipJoinProduct webMembershipJoinProduct = new WebMembershipJoinProduct();
            webMembershipJoinProduct.UniqueId = UniqueId;
            webMembershipJoinProduct.LanguageShort = LanguageShort;
            webMembershipJoinProduct.LargeImageFileName = LargeImageFileName;
            webMembershipJoinProduct.OrganizationId = OrganizationId;
            webMembershipJoinProduct.OrganizationUnitId = OrganizationUnitId;
            webMembershipJoinProduct.ProductCode = ProductCode;
            // The Int64 argument converts implicitly to the Nullable<Int64> property, so an object
            // built here always has a ProductId value: 0 compared with the initial null counts as
            // a difference and is stored, although later code may still set the property to null.
            webMembershipJoinProduct.ProductId = ProductId;
            webMembershipJoinProduct.ShortName = ShortName;
            webMembershipJoinProduct.SmallImageFileName = SmallImageFileName;
            webMembershipJoinProduct.WebLongDescription = WebLongDescription;
            webMembershipJoinProduct.WebShortDescription = WebShortDescription;
            webMembershipJoinProduct.LockedForCurrency = LockedForCurrency;
            // Likewise the Boolean argument always gives AddToCartFlag a value; false differs from
            // the initial null, so it is stored with notifications rather than skipped.
            webMembershipJoinProduct.AddToCartFlag = AddToCartFlag;
            webMembershipJoinProduct.QuestionnaireTitle = QuestionnaireTitle;
            // The instance is returned without this method adding it to any context; it is tracked
            // only once other code attaches or adds it.
            return webMembershipJoinProduct;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 UniqueId
        {
            // Reads the field directly with no tracking call, so reading any property here never
            // marks the entity as changed.
            get
            {
                return _UniqueId;
            }
            set
            {
                // Skips all work for an equal value: assigning 42 when 42 is stored raises no
                // notifications and leaves the entity unmodified, while 42 to 43 runs the full
                // sequence.
                if (_UniqueId != value)
                {
                    // Runs before the field is written so the tracker can still see the previous
                    // value; the literal must spell the property name exactly, since the change is
                    // reported under that name.
                    ReportPropertyChanging("UniqueId");
                    // For a non-nullable Int64 there is no null to reject, so SetValidValue hands
                    // the value back as given.
                    _UniqueId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    // Runs only after the write, so the tracker records the new value of this key
                    // property.
                    ReportPropertyChanged("UniqueId");
                }
            }
        }
        /// <summary>
        /// Backing field for the key; as a value type it starts at 0, which is why a fresh object
        /// reports nothing when the factory passes 0.
        /// </summary>
        private global::System.Int64 _UniqueId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LanguageShort
        {
            get
            {
                return _LanguageShort;
            }
            set
            {
                // String != compares by content, so assigning a different string instance with the
                // same characters reports nothing.
                if (_LanguageShort != value)
                {
                    ReportPropertyChanging("LanguageShort");
                    // The true argument marks the value as nullable, so SetValidValue lets null
                    // through instead of throwing a ConstraintException; every string property in
                    // this class passes the same argument.
                    _LanguageShort = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageShort");
                }
            }
        }
        private global::System.String _LanguageShort;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LargeImageFileName
        {
            get
            {
                return _LargeImageFileName;
            }
            set
            {
                // A change from null to an empty string counts as a difference here, since null !=
                // "" is true, so it is reported like any other edit.
                if (_LargeImageFileName != value)
                {
                    ReportPropertyChanging("LargeImageFileName");
                    _LargeImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LargeImageFileName");
                }
            }
        }
        private global::System.String _LargeImageFileName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // Same compare-then-report pattern as the other strings; assigning the same
                // organization id twice in a row reports the change only once.
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // Null is accepted, so an object can hold no product code; nothing in this
                    // class checks the code's format or length.
                    _ProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;
    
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
                // Comparison on Nullable<Int64> is lifted: null against 5 differs, while 5 against
                // 5 and null against null do not, so clearing an already-null ProductId reports
                // nothing.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // This overload for a nullable value passes it through unchanged, null
                    // included.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// Starts as null, unlike the non-nullable UniqueId field, until the factory or a setter
        /// gives it a value.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SmallImageFileName
        {
            get
            {
                return _SmallImageFileName;
            }
            set
            {
                // As with the large image name, the value is stored as given; the setter applies
                // no path or extension check.
                if (_SmallImageFileName != value)
                {
                    ReportPropertyChanging("SmallImageFileName");
                    _SmallImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SmallImageFileName");
                }
            }
        }
        private global::System.String _SmallImageFileName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String WebLongDescription
        {
            get
            {
                return _WebLongDescription;
            }
            set
            {
                if (_WebLongDescription != value)
                {
                    ReportPropertyChanging("WebLongDescription");
                    _WebLongDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebLongDescription");
                }
            }
        }
        private global::System.String _WebLongDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String WebShortDescription
        {
            get
            {
                return _WebShortDescription;
            }
            set
            {
                if (_WebShortDescription != value)
                {
                    ReportPropertyChanging("WebShortDescription");
                    _WebShortDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebShortDescription");
                }
            }
        }
        private global::System.String _WebShortDescription;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LockedForCurrency
        {
            get
            {
                return _LockedForCurrency;
            }
            set
            {
                // LockedForCurrency is a nullable string rather than a flag type, so any text or
                // null is stored as passed.
                if (_LockedForCurrency != value)
                {
                    ReportPropertyChanging("LockedForCurrency");
                    _LockedForCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LockedForCurrency");
                }
            }
        }
        private global::System.String _LockedForCurrency;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AddToCartFlag
        {
            get
            {
                return _AddToCartFlag;
            }
            set
            {
                // Lifted comparison over three states: changing true to false, or either one to
                // null, reports a change; null to null does not.
                if (_AddToCartFlag != value)
                {
                    ReportPropertyChanging("AddToCartFlag");
                    // The Nullable<Boolean> overload stores the value as given, null included.
                    _AddToCartFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddToCartFlag");
                }
            }
        }
        /// <summary>
        /// Starts null; only the factory or a later setter gives it true or false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _AddToCartFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String QuestionnaireTitle
        {
            get
            {
                return _QuestionnaireTitle;
            }
            set
            {
                // Last property in the class, with the same guard as the rest; a new property
                // needs this same compare, report, validate, store, report sequence under its own
                // name.
                if (_QuestionnaireTitle != value)
                {
                    ReportPropertyChanging("QuestionnaireTitle");
                    _QuestionnaireTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionnaireTitle");
                }
            }
        }
        /// <summary>
        /// Backing field read by the getter above; binary serialization stores this field, while
        /// the data contract serializes the property instead.
        /// </summary>
        private global::System.String _QuestionnaireTitle;

        #endregion

    }
    #endregion

    
}
