/*
 * Defines an Entity Framework entity for one sub-product row: a string key, a nullable navigation
 * string, descriptive text fields, flags, four user-defined values of mixed types and a line
 * level. Every scalar setter follows one pattern. It skips the write if the new value equals the
 * stored one; otherwise it reports the change, stores the value through
 * StructuralObject.SetValidValue and reports completion. The row can hang off a
 * GetMemberSubProductsOutputList through two separate relationships, SpecialInterestGroups and
 * Contributions, and both are resolved at run time through the relationship manager. The static
 * factory fills every scalar through those same setters, so change reporting also fires during
 * creation.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// Serializable and DataContract(IsReference=true) let the object go through binary and
    /// data-contract serialization. IsReference makes the data-contract serializer write shared or
    /// cyclic references once instead of recursing, such as this row pointing to its list and the
    /// list pointing back to this row.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberSubProductsOutput")]
    public class GetMemberSubProductsOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new GetMemberSubProductsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SubProductId">Initial value of the SubProductId property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="LockedForCurrency">Initial value of the LockedForCurrency property.</param>
        /// <param name="AllowDirectPriceUpdate">Initial value of the AllowDirectPriceUpdate property.</param>
        /// <param name="UserDefinedProperty1">Initial value of the UserDefinedProperty1 property.</param>
        /// <param name="UserDefinedProperty2">Initial value of the UserDefinedProperty2 property.</param>
        /// <param name="UserDefinedProperty3">Initial value of the UserDefinedProperty3 property.</param>
        /// <param name="UserDefinedProperty4">Initial value of the UserDefinedProperty4 property.</param>
        /// <param name="LineLevel">Initial value of the LineLevel property.</param>
        public static GetMemberSubProductsOutput CreateGetMemberSubProductsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 SubProductId, global::System.String ShortName, global::System.String ShortDescription, global::System.String LongDescription, global::System.String LockedForCurrency, global::System.Boolean AllowDirectPriceUpdate, global::System.String UserDefinedProperty1, global::System.String UserDefinedProperty2, global::System.DateTime UserDefinedProperty3, global::System.Decimal UserDefinedProperty4, global::System.Int32 LineLevel)
        {
            // The factory takes non-nullable Int64, Boolean, DateTime, Decimal and Int32
            // arguments. SubProductId, AllowDirectPriceUpdate, UserDefinedProperty3,
            // UserDefinedProperty4 and LineLevel therefore always come out non-null here, even
            // though the properties accept null. An object made with the parameterless constructor
            // leaves them null until they are set.
            GetMemberSubProductsOutput getMemberSubProductsOutput = new GetMemberSubProductsOutput();
            // Assigning through the property rather than the field runs the setter's equality
            // check and SetValidValue. The new object's key field starts null, so a null
            // InternalKey argument compares equal to it and the key stays null without any check
            // running.
            getMemberSubProductsOutput.InternalKey = InternalKey;
            getMemberSubProductsOutput.NavigationKey = NavigationKey;
            getMemberSubProductsOutput.SubProductId = SubProductId;
            getMemberSubProductsOutput.ShortName = ShortName;
            getMemberSubProductsOutput.ShortDescription = ShortDescription;
            getMemberSubProductsOutput.LongDescription = LongDescription;
            getMemberSubProductsOutput.LockedForCurrency = LockedForCurrency;
            getMemberSubProductsOutput.AllowDirectPriceUpdate = AllowDirectPriceUpdate;
            getMemberSubProductsOutput.UserDefinedProperty1 = UserDefinedProperty1;
            getMemberSubProductsOutput.UserDefinedProperty2 = UserDefinedProperty2;
            getMemberSubProductsOutput.UserDefinedProperty3 = UserDefinedProperty3;
            getMemberSubProductsOutput.UserDefinedProperty4 = UserDefinedProperty4;
            getMemberSubProductsOutput.LineLevel = LineLevel;
            return getMemberSubProductsOutput;
        }

        #region Primitive Properties

        /// <summary>
        /// Entity key of this type: EntityKeyProperty=true marks it as the identity the object
        /// context tracks, and IsNullable=false matches the false passed to SetValidValue below.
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
                // String != compares contents, so writing "A" over an existing "A" raises neither
                // report and leaves the field alone.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException when
                    // handed null. An existing key therefore cannot be changed to null through
                    // this setter, and by the time the exception is thrown ReportPropertyChanging
                    // has already been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field read by the getter; writing it directly bypasses both change reports and
        /// the null check.
        /// </summary>
        private global::System.String _InternalKey;

        /// <summary>
        /// NavigationKey passes true to SetValidValue, so null is an acceptable stored value and
        /// clearing it is reported like any other change.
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

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> SubProductId
        {
            get
            {
                return _SubProductId;
            }
            set
            {
                // The lifted != on Nullable<long> treats two nulls as equal and treats null versus
                // any number as different. Changing from null to 0 fires both reports, while
                // changing from 5 to 5 fires none.
                if (_SubProductId != value)
                {
                    ReportPropertyChanging("SubProductId");
                    // The value-type overload of SetValidValue has no nullability argument, so
                    // null passes straight through, unlike the string setters that pass a flag.
                    _SubProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _SubProductId;

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ShortDescription");
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                }
            }
        }
        private global::System.String _ShortDescription;

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                }
            }
        }
        private global::System.String _LongDescription;

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LockedForCurrency
        {
            get
            {
                return _LockedForCurrency;
            }
            set
            {
                if (_LockedForCurrency != value)
                {
                    ReportPropertyChanging("LockedForCurrency");
                    _LockedForCurrency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LockedForCurrency");
                }
            }
        }
        private global::System.String _LockedForCurrency;

        /// <summary>
        /// Three-state flag that can hold true, false or null; the factory can only supply true or
        /// false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowDirectPriceUpdate
        {
            get
            {
                return _AllowDirectPriceUpdate;
            }
            set
            {
                if (_AllowDirectPriceUpdate != value)
                {
                    ReportPropertyChanging("AllowDirectPriceUpdate");
                    _AllowDirectPriceUpdate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowDirectPriceUpdate");
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowDirectPriceUpdate;

        /// <summary>
        /// UserDefinedProperty1 to 4 share the setter pattern but differ in type: two strings, a
        /// DateTime and a Decimal, each nullable.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String UserDefinedProperty1
        {
            get
            {
                return _UserDefinedProperty1;
            }
            set
            {
                if (_UserDefinedProperty1 != value)
                {
                    ReportPropertyChanging("UserDefinedProperty1");
                    _UserDefinedProperty1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedProperty1");
                }
            }
        }
        private global::System.String _UserDefinedProperty1;

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("UserDefinedProperty2");
                    _UserDefinedProperty2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedProperty2");
                }
            }
        }
        private global::System.String _UserDefinedProperty2;

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> UserDefinedProperty3
        {
            get
            {
                return _UserDefinedProperty3;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. A value with the same ticks
                // but a different Kind compares equal, fires no report and leaves the old Kind
                // stored.
                if (_UserDefinedProperty3 != value)
                {
                    ReportPropertyChanging("UserDefinedProperty3");
                    _UserDefinedProperty3 = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedProperty3");
                }
            }
        }
        private Nullable<global::System.DateTime> _UserDefinedProperty3;

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> UserDefinedProperty4
        {
            get
            {
                return _UserDefinedProperty4;
            }
            set
            {
                // Decimal equality ignores scale: 1.0m and 1.00m compare equal, so assigning one
                // over the other fires no report and keeps the old scale.
                if (_UserDefinedProperty4 != value)
                {
                    ReportPropertyChanging("UserDefinedProperty4");
                    _UserDefinedProperty4 = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedProperty4");
                }
            }
        }
        private Nullable<global::System.Decimal> _UserDefinedProperty4;

        /// <summary>
        /// Nullable here, but always set to a number when the object comes from the factory.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> LineLevel
        {
            get
            {
                return _LineLevel;
            }
            set
            {
                if (_LineLevel != value)
                {
                    ReportPropertyChanging("LineLevel");
                    _LineLevel = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LineLevel");
                }
            }
        }
        private Nullable<global::System.Int32> _LineLevel;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// XmlIgnore and SoapIgnore keep this back-pointer out of XML and SOAP output, so
        /// serializing a list that contains this row does not loop back into the list. The data
        /// contract still carries it through DataMember, relying on IsReference on both classes.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList")]
        public GetMemberSubProductsOutputList SpecialInterestGroups
        {
            get
            {
                // GetRelatedReference finds the reference end by the fully qualified relationship
                // name and the role name GetMemberSubProductsOutputList. These strings must stay
                // identical to the ones used in
                // GetMemberSubProductsOutputList.SpecialInterestGroups, or the two ends no longer
                // match. Value is null when no list is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList").Value;
            }
            // Setting Value links this row into the given list's SpecialInterestGroups collection
            // and unlinks it from any previous list on this relationship; assigning null just
            // unlinks it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList").Value = value;
            }
        }

        /// <summary>
        /// Returns the EntityReference object that holds the relationship information.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMemberSubProductsOutputList> SpecialInterestGroupsReference
        {
            get
            {
                // Exposes the EntityReference itself, so callers can check IsLoaded, call Load or
                // read the EntityKey, which the plain navigation property hides;
                // BrowsableAttribute(false) keeps it out of designer property grids.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList");
            }
            set
            {
                // A null reference is ignored and the existing one stays. A non-null one is
                // installed through InitializeRelatedReference, for example when the data-contract
                // serializer sets this DataMember while rebuilding the object.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList", value);
                }
            }
        }

        /// <summary>
        /// Second, independent relationship to GetMemberSubProductsOutputList: because each
        /// relationship has its own name, a row's Contributions list and its SpecialInterestGroups
        /// list are tracked separately.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList")]
        public GetMemberSubProductsOutputList Contributions
        {
            get
            {
                // Same lookup as SpecialInterestGroups but keyed by the Contributions relationship
                // name, which must match the strings in
                // GetMemberSubProductsOutputList.Contributions.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList").Value = value;
            }
        }

        /// <summary>
        /// Returns the EntityReference object that holds the relationship information.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMemberSubProductsOutputList> ContributionsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList");
            }
            set
            {
                // Same null guard as SpecialInterestGroupsReference: null leaves the current
                // reference in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList", value);
                }
            }
        }

        #endregion

    }
}
