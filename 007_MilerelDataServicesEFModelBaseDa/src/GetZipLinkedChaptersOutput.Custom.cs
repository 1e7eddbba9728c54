/*
 * Defines an Entity Framework entity with eleven scalar values and a link to one
 * GetZipLinkedChaptersOutputList parent, plus a static factory that fills all eleven scalars in
 * one call. Each scalar setter returns early when the value is unchanged. Otherwise it calls the
 * partial Changing hook, raises the changing notification, validates and stores the value, raises
 * the changed notification, and finally calls the partial Changed hook. InternalKey is the entity
 * key and the only scalar whose setter rejects null. The two ProductList members read one
 * relationship held by the RelationshipManager, so the parent is not stored in a field of this
 * class.
 */
using Milerel.DataServices.Common.Interfaces;
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetZipLinkedChaptersOutput")]
    [SerializableAttribute()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetZipLinkedChaptersOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetZipLinkedChaptersOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ChapterProductId">Initial value of the ChapterProductId property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="LockedForCurrency">Initial value of the LockedForCurrency property.</param>
        /// <param name="UserDefinedProperty1">Initial value of the UserDefinedProperty1 property.</param>
        /// <param name="UserDefinedProperty2">Initial value of the UserDefinedProperty2 property.</param>
        /// <param name="UserDefinedProperty3">Initial value of the UserDefinedProperty3 property.</param>
        /// <param name="UserDefinedProperty4">Initial value of the UserDefinedProperty4 property.</param>
        public static GetZipLinkedChaptersOutput CreateGetZipLinkedChaptersOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ChapterProductId, global::System.String ShortName, global::System.String ShortDescription, global::System.String LongDescription, global::System.String LockedForCurrency, global::System.String UserDefinedProperty1, global::System.String UserDefinedProperty2, global::System.DateTime UserDefinedProperty3, global::System.Decimal UserDefinedProperty4)
        {
            // A new instance has every field at its default, so each assignment below runs the
            // full setter path. The exception is a null string argument, which equals the null
            // field and is skipped.
            GetZipLinkedChaptersOutput getZipLinkedChaptersOutput = new GetZipLinkedChaptersOutput();
            // Because _InternalKey starts null, passing null here counts as unchanged and never
            // reaches the non-null check, leaving the key null without throwing. Any non-null
            // string is validated and stored normally.
            getZipLinkedChaptersOutput.InternalKey = InternalKey;
            getZipLinkedChaptersOutput.NavigationKey = NavigationKey;
            // The Int64 argument converts implicitly to Nullable<Int64>, so the factory always
            // stores a value here and only the property setter can make ChapterProductId null. For
            // example, passing 0 stores 0, which differs from the initial null and raises
            // notifications.
            getZipLinkedChaptersOutput.ChapterProductId = ChapterProductId;
            getZipLinkedChaptersOutput.ShortName = ShortName;
            getZipLinkedChaptersOutput.ShortDescription = ShortDescription;
            getZipLinkedChaptersOutput.LongDescription = LongDescription;
            getZipLinkedChaptersOutput.LockedForCurrency = LockedForCurrency;
            getZipLinkedChaptersOutput.UserDefinedProperty1 = UserDefinedProperty1;
            getZipLinkedChaptersOutput.UserDefinedProperty2 = UserDefinedProperty2;
            // UserDefinedProperty3 and UserDefinedProperty4 also arrive as non-nullable DateTime
            // and Decimal. A caller without a date must still pass one, for instance
            // default(DateTime), which is stored as a real value and not as null.
            getZipLinkedChaptersOutput.UserDefinedProperty3 = UserDefinedProperty3;
            getZipLinkedChaptersOutput.UserDefinedProperty4 = UserDefinedProperty4;
            return getZipLinkedChaptersOutput;
        }
        #endregion
        #region SimpleProperties
        /// <summary>
        /// No Metadata Documentation available.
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
                // String != compares contents, not instances. Assigning an equal string returns
                // without hooks or notifications, so change tracking records no modification for a
                // write that changes nothing.
                if (_InternalKey != value)
                {
                    // The Changing hook sees the incoming value before anything is stored. Both
                    // hooks are partial methods, so they do nothing unless another part of this
                    // partial class implements them.
                    OnInternalKeyChanging(value);
                    // Changing must be reported before the field is written and Changed after it,
                    // using the exact property name as a string. A misspelled or reordered call
                    // breaks change notification for this property.
                    ReportPropertyChanging("InternalKey");
                    // Passing false tells SetValidValue that null is not allowed, so it throws for
                    // null. That happens after the changing notification but before the field, the
                    // changed notification or the Changed hook are reached.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, so an implementation reads the stored, validated
                    // value.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// The getter reads this field; writing it directly would bypass the notifications and the
        /// null check.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so NavigationKey can be cleared. ShortName,
                    // ShortDescription, LongDescription, LockedForCurrency, UserDefinedProperty1
                    // and UserDefinedProperty2 use this same pattern.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ChapterProductId
        {
            get
            {
                return _ChapterProductId;
            }
            set
            {
                // For Nullable<Int64>, != is lifted: null against null counts as equal and is
                // skipped, while null against 0 differs. Clearing a stored 0 to null therefore
                // raises notifications.
                if (_ChapterProductId != value)
                {
                    OnChapterProductIdChanging(value);
                    ReportPropertyChanging("ChapterProductId");
                    // The Nullable overload of SetValidValue takes no nullable flag and has no
                    // null check, which matches IsNullable=true on the attribute.
                    _ChapterProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChapterProductId");
                    OnChapterProductIdChanged();
                }
            }
        }
        /// <summary>
        /// Starts null, so a new entity created without the factory has no ChapterProductId until
        /// one is assigned.
        /// </summary>
        private Nullable<global::System.Int64> _ChapterProductId;
        partial void OnChapterProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnChapterProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    OnShortNameChanging(value);
                    ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                    OnShortNameChanged();
                }
            }
        }
        private global::System.String _ShortName;
        partial void OnShortNameChanging(global::System.String value);
        partial void OnShortNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    OnShortDescriptionChanging(value);
                    ReportPropertyChanging("ShortDescription");
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                    OnShortDescriptionChanged();
                }
            }
        }
        private global::System.String _ShortDescription;
        partial void OnShortDescriptionChanging(global::System.String value);
        partial void OnShortDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    OnLongDescriptionChanging(value);
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                    OnLongDescriptionChanged();
                }
            }
        }
        private global::System.String _LongDescription;
        partial void OnLongDescriptionChanging(global::System.String value);
        partial void OnLongDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    OnLockedForCurrencyChanging(value);
                    ReportPropertyChanging("LockedForCurrency");
                    _LockedForCurrency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LockedForCurrency");
                    OnLockedForCurrencyChanged();
                }
            }
        }
        private global::System.String _LockedForCurrency;
        partial void OnLockedForCurrencyChanging(global::System.String value);
        partial void OnLockedForCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                    OnUserDefinedProperty1Changing(value);
                    ReportPropertyChanging("UserDefinedProperty1");
                    _UserDefinedProperty1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedProperty1");
                    OnUserDefinedProperty1Changed();
                }
            }
        }
        private global::System.String _UserDefinedProperty1;
        partial void OnUserDefinedProperty1Changing(global::System.String value);
        partial void OnUserDefinedProperty1Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    OnUserDefinedProperty2Changing(value);
                    ReportPropertyChanging("UserDefinedProperty2");
                    _UserDefinedProperty2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedProperty2");
                    OnUserDefinedProperty2Changed();
                }
            }
        }
        private global::System.String _UserDefinedProperty2;
        partial void OnUserDefinedProperty2Changing(global::System.String value);
        partial void OnUserDefinedProperty2Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> UserDefinedProperty3
        {
            get
            {
                return _UserDefinedProperty3;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. Assigning the same instant
                // with a different Kind is treated as unchanged, and the stored value keeps its
                // old Kind.
                if (_UserDefinedProperty3 != value)
                {
                    OnUserDefinedProperty3Changing(value);
                    ReportPropertyChanging("UserDefinedProperty3");
                    _UserDefinedProperty3 = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedProperty3");
                    OnUserDefinedProperty3Changed();
                }
            }
        }
        private Nullable<global::System.DateTime> _UserDefinedProperty3;
        partial void OnUserDefinedProperty3Changing(Nullable<global::System.DateTime> value);
        partial void OnUserDefinedProperty3Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> UserDefinedProperty4
        {
            get
            {
                return _UserDefinedProperty4;
            }
            set
            {
                // Decimal equality is numeric, so 1.0m and 1.00m compare equal. The setter then
                // returns early, and the stored value keeps its original scale.
                if (_UserDefinedProperty4 != value)
                {
                    OnUserDefinedProperty4Changing(value);
                    ReportPropertyChanging("UserDefinedProperty4");
                    _UserDefinedProperty4 = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedProperty4");
                    OnUserDefinedProperty4Changed();
                }
            }
        }
        private Nullable<global::System.Decimal> _UserDefinedProperty4;
        partial void OnUserDefinedProperty4Changing(Nullable<global::System.Decimal> value);
        partial void OnUserDefinedProperty4Changed();
        #endregion
    
        #region NavigationProperties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutputList")]
        public GetZipLinkedChaptersOutputList ProductList
        {
            // XmlIgnore stops XML serialization from following this back link, because the parent
            // already writes its children under ProductList and following both directions would
            // loop. For DataContract serialization, IsReference=true on the class handles the
            // cycle instead.
            get
            {
                // Returns the Value of the reference end of the relationship. The relationship
                // name and role strings must match the attribute above and the parent's
                // ProductList collection; a mismatch only shows up at run time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetZipLinkedChaptersOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutputList").Value;
            }
            // Assigning a list sets the reference end of the shared relationship, and the
            // relationship manager adds this entity to that list's ProductList collection.
            // Assigning null removes the link to the current parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetZipLinkedChaptersOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutputList").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetZipLinkedChaptersOutputList> ProductListReference
        {
            get
            {
                // Returns the EntityReference object itself rather than its Value. This gives
                // callers Load, IsLoaded and the parent's EntityKey.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetZipLinkedChaptersOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutputList");
            }
            set
            {
                // A null assignment is ignored, so the existing reference object stays. A non-null
                // one is attached through InitializeRelatedReference, which is what DataContract
                // deserialization of this DataMember calls.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetZipLinkedChaptersOutputList>("Milerel.DataServices.EF.Model.Base.DataModel.GetZipLinkedChaptersOutputListProductListToGetZipLinkedChaptersOutput", "GetZipLinkedChaptersOutputList", value);
                }
            }
        }
        #endregion
    }
}
