/*
 * Models one benefit product as an Entity Framework entity. It holds a required string key, an
 * optional navigation string, a product id, a name and two descriptions, a decimal average rating
 * with a rating count, print and digital availability flags, and a type string. It also holds four
 * extra fields typed string, string, DateTime and decimal, plus an operationResult flag. Every
 * non-key value is nullable, and each setter reports a change only when the incoming value
 * differs. The static factory passes all sixteen values through those setters. ProductList links
 * the entity to a single GetMemberBenefitsOutputList entity, which can be used either as the
 * entity itself or as its EntityReference.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// The EdmEntityType namespace and name bind the class to its model entity type.
    /// IsReference=true lets the data contract serializer write an instance once even when it is
    /// reached more than once in the same graph.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberBenefitsOutput")]
    public class GetMemberBenefitsOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberBenefitsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BenefitProductId">Initial value of the BenefitProductId property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="AverageRating">Initial value of the AverageRating property.</param>
        /// <param name="NumberOfRatings">Initial value of the NumberOfRatings property.</param>
        /// <param name="IsPrintEditionAvailable">Initial value of the IsPrintEditionAvailable property.</param>
        /// <param name="IsDigitalEditionAvailable">Initial value of the IsDigitalEditionAvailable property.</param>
        /// <param name="Type">Initial value of the Type property.</param>
        /// <param name="UserDefinedProperty1">Initial value of the UserDefinedProperty1 property.</param>
        /// <param name="UserDefinedProperty2">Initial value of the UserDefinedProperty2 property.</param>
        /// <param name="UserDefinedProperty3">Initial value of the UserDefinedProperty3 property.</param>
        /// <param name="UserDefinedProperty4">Initial value of the UserDefinedProperty4 property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMemberBenefitsOutput CreateGetMemberBenefitsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 BenefitProductId, global::System.String ShortName, global::System.String ShortDescription, global::System.String LongDescription, global::System.Decimal AverageRating, global::System.Int32 NumberOfRatings, global::System.Boolean IsPrintEditionAvailable, global::System.Boolean IsDigitalEditionAvailable, global::System.String Type, global::System.String UserDefinedProperty1, global::System.String UserDefinedProperty2, global::System.DateTime UserDefinedProperty3, global::System.Decimal UserDefinedProperty4, global::System.Boolean operationResult)
        {
            // All value-type parameters are non-nullable and are widened on assignment, so an
            // object built here always has values in BenefitProductId, AverageRating,
            // NumberOfRatings, both availability flags, UserDefinedProperty3, UserDefinedProperty4
            // and operationResult. Even default(DateTime) passed for UserDefinedProperty3 is
            // stored as a value, not as null. Only the string properties can start out null.
            GetMemberBenefitsOutput getMemberBenefitsOutput = new GetMemberBenefitsOutput();
            // Because the key is set first, a null key throws before any further property is
            // touched.
            getMemberBenefitsOutput.InternalKey = InternalKey;
            getMemberBenefitsOutput.NavigationKey = NavigationKey;
            getMemberBenefitsOutput.BenefitProductId = BenefitProductId;
            getMemberBenefitsOutput.ShortName = ShortName;
            getMemberBenefitsOutput.ShortDescription = ShortDescription;
            getMemberBenefitsOutput.LongDescription = LongDescription;
            // AverageRating and NumberOfRatings are stored separately, and nothing here derives
            // one from the other or checks that they agree, for example a rating alongside a count
            // of 0.
            getMemberBenefitsOutput.AverageRating = AverageRating;
            getMemberBenefitsOutput.NumberOfRatings = NumberOfRatings;
            getMemberBenefitsOutput.IsPrintEditionAvailable = IsPrintEditionAvailable;
            getMemberBenefitsOutput.IsDigitalEditionAvailable = IsDigitalEditionAvailable;
            getMemberBenefitsOutput.Type = Type;
            getMemberBenefitsOutput.UserDefinedProperty1 = UserDefinedProperty1;
            getMemberBenefitsOutput.UserDefinedProperty2 = UserDefinedProperty2;
            getMemberBenefitsOutput.UserDefinedProperty3 = UserDefinedProperty3;
            getMemberBenefitsOutput.UserDefinedProperty4 = UserDefinedProperty4;
            getMemberBenefitsOutput.operationResult = operationResult;
            return getMemberBenefitsOutput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String comparison is by content, so assigning an equal key again raises no
                // notifications and leaves the entity unmodified.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw a ConstraintException on null,
                    // after the changing report has already gone out. This makes InternalKey the
                    // only property of this entity that rejects null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null compares equal to a NavigationKey that was never set, so assigning null to
                // a new object does nothing at all.
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> BenefitProductId
        {
            get
            {
                return _BenefitProductId;
            }
            set
            {
                // The comparison on Nullable<Int64> is lifted, so 0 replacing null counts as a
                // change and a zero product id stays distinct from a missing one.
                if (_BenefitProductId != value)
                {
                    this.ReportPropertyChanging("BenefitProductId");
                    // The value-type overload of SetValidValue has no nullability flag and stores
                    // the value unchanged, null included.
                    _BenefitProductId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("BenefitProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _BenefitProductId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                // ShortName, ShortDescription and LongDescription each compare case-sensitively,
                // so a change of letter case alone, such as "Gold" to "GOLD", is reported.
                if (_ShortName != value)
                {
                    this.ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShortDescription
        {
            get
            {
                return _ShortDescription;
            }
            set
            {
                if (_ShortDescription != value)
                {
                    this.ReportPropertyChanging("ShortDescription");
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShortDescription");
                }
            }
        }
        private global::System.String _ShortDescription;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("LongDescription");
                    // No length or content checks are made here, since SetValidValue with true
                    // passes any string, including an empty one or null.
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LongDescription");
                }
            }
        }
        private global::System.String _LongDescription;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> AverageRating
        {
            get
            {
                return _AverageRating;
            }
            set
            {
                // Decimal equality compares numeric value and not scale, so 4.50m written over a
                // stored 4.5m compares equal. No notification is raised and the stored value keeps
                // its original scale of 4.5.
                if (_AverageRating != value)
                {
                    this.ReportPropertyChanging("AverageRating");
                    _AverageRating = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AverageRating");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _AverageRating;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> NumberOfRatings
        {
            get
            {
                return _NumberOfRatings;
            }
            set
            {
                // For Nullable<Int32>, null to 0 is a change and 12 to 12 is not. There is no
                // range check, so a negative count is stored as given.
                if (_NumberOfRatings != value)
                {
                    this.ReportPropertyChanging("NumberOfRatings");
                    _NumberOfRatings = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("NumberOfRatings");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _NumberOfRatings;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsPrintEditionAvailable
        {
            get
            {
                return _IsPrintEditionAvailable;
            }
            set
            {
                // Each availability flag holds true, false or null, and moving from null to false
                // is reported as a change.
                if (_IsPrintEditionAvailable != value)
                {
                    this.ReportPropertyChanging("IsPrintEditionAvailable");
                    // SetValidValue stores the flag exactly as passed, so false and null remain
                    // distinct values afterwards.
                    _IsPrintEditionAvailable = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsPrintEditionAvailable");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsPrintEditionAvailable;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsDigitalEditionAvailable
        {
            get
            {
                return _IsDigitalEditionAvailable;
            }
            set
            {
                // The print and digital flags are independent, so setting one never touches the
                // other.
                if (_IsDigitalEditionAvailable != value)
                {
                    this.ReportPropertyChanging("IsDigitalEditionAvailable");
                    _IsDigitalEditionAvailable = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsDigitalEditionAvailable");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsDigitalEditionAvailable;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                // Type is a free string, and no set of allowed values is enforced here.
                if (_Type != value)
                {
                    this.ReportPropertyChanging("Type");
                    _Type = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Type");
                }
            }
        }
        private global::System.String _Type;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String UserDefinedProperty1
        {
            get
            {
                return _UserDefinedProperty1;
            }
            set
            {
                // The numbered extra properties use different types: 1 and 2 take strings, 3 takes
                // a DateTime and 4 takes a decimal. A value moved between them must be converted
                // by the caller.
                if (_UserDefinedProperty1 != value)
                {
                    this.ReportPropertyChanging("UserDefinedProperty1");
                    _UserDefinedProperty1 = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("UserDefinedProperty1");
                }
            }
        }
        private global::System.String _UserDefinedProperty1;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String UserDefinedProperty2
        {
            get
            {
                return _UserDefinedProperty2;
            }
            set
            {
                if (_UserDefinedProperty2 != value)
                {
                    this.ReportPropertyChanging("UserDefinedProperty2");
                    _UserDefinedProperty2 = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("UserDefinedProperty2");
                }
            }
        }
        private global::System.String _UserDefinedProperty2;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> UserDefinedProperty3
        {
            get
            {
                return _UserDefinedProperty3;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. Assigning a Utc value
                // over a Local one with the same ticks therefore raises no notification, and the
                // stored Kind stays Local.
                if (_UserDefinedProperty3 != value)
                {
                    this.ReportPropertyChanging("UserDefinedProperty3");
                    _UserDefinedProperty3 = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("UserDefinedProperty3");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _UserDefinedProperty3;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> UserDefinedProperty4
        {
            get
            {
                return _UserDefinedProperty4;
            }
            set
            {
                // The same decimal rule as for AverageRating applies here, so 10.0m over a stored
                // 10m compares equal and is not stored.
                if (_UserDefinedProperty4 != value)
                {
                    this.ReportPropertyChanging("UserDefinedProperty4");
                    _UserDefinedProperty4 = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("UserDefinedProperty4");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _UserDefinedProperty4;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // operationResult holds true or false when the object is built through the
                // factory. Only a direct assignment can set it back to null, and that is reported
                // as a change.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutputList")]
        public GetMemberBenefitsOutputList ProductList
        {
            get
            {
                // Value is null when no related GetMemberBenefitsOutputList is attached or loaded.
                // XmlIgnore and SoapIgnore keep XmlSerializer and SOAP serialization from writing
                // this property, while DataMember keeps it in data contract serialization.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberBenefitsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutputList").Value;
            }
            // Assigning through Value moves this entity to another related
            // GetMemberBenefitsOutputList or, with null, removes the link, because this setter
            // does not ignore null.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberBenefitsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutputList").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetMemberBenefitsOutputList> ProductListReference
        {
            get
            {
                // Gives the EntityReference behind ProductList, which provides Load and the
                // related entity's key without fetching the entity.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberBenefitsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutputList");
            }
            set
            {
                // Null leaves the current reference in place. Otherwise InitializeRelatedReference
                // installs the supplied reference, the route a deserializer takes for this
                // DataMember property.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberBenefitsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberBenefitsOutputListProductListToGetMemberBenefitsOutput", "GetMemberBenefitsOutputList", value);
                }
            }
        }

        #endregion
    }
}
