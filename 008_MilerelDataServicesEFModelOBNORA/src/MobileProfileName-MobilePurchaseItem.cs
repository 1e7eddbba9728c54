/*
 * Defines three Entity Framework entity types, MobileProfileName, MobileProfileOrganization and
 * MobilePurchaseItem, whose attributes map them to entity types of the same names in the
 * Milerel.DataServices.EF.Model.OBNORA.DataModel conceptual model and mark them for data-contract
 * and binary serialization. Each type has a static factory that builds a blank instance and pushes
 * every argument through the public setters, so construction gets the same checks and change
 * reports as a later edit. Every scalar setter compares the new value with its backing field,
 * reports the change as pending, stores it through StructuralObject.SetValidValue and then reports
 * it done. InternalKey is the entity key and the only property declared non-nullable. Navigation
 * properties keep no field of their own: they read and write through the relationship manager by
 * relationship name and role, so each entity reaches a single related profile or purchase-history
 * output.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region 数据模型创建的实体
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileProfileName")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileProfileName : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region 工厂方法
    
        /// <summary>
        /// Create a new MobileProfileName object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Formatted">Initial value of the Formatted property.</param>
        /// <param name="FamilyName">Initial value of the FamilyName property.</param>
        /// <param name="GivenName">Initial value of the GivenName property.</param>
        /// <param name="MiddleName">Initial value of the MiddleName property.</param>
        /// <param name="HonorificPrefix">Initial value of the HonorificPrefix property.</param>
        /// <param name="HonorificSuffix">Initial value of the HonorificSuffix property.</param>
        public static MobileProfileName CreateMobileProfileName(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Formatted, global::System.String FamilyName, global::System.String GivenName, global::System.String MiddleName, global::System.String HonorificPrefix, global::System.String HonorificSuffix)
        {
            // The instance starts with every field null and is filled through the properties
            // rather than the fields, so each assignment runs its setter's comparison, validation
            // and change reporting exactly as a later edit would. A null argument equals the null
            // field, so the setter's inequality test is false and nothing happens for that
            // property: no validation and no report.
            MobileProfileName mobileProfileName = new MobileProfileName();
            // On this fresh object the key field is null, so a null InternalKey makes the
            // inequality test false and SetValidValue is never called for it; the key then stays
            // null after the factory returns.
            mobileProfileName.InternalKey = InternalKey;
            mobileProfileName.NavigationKey = NavigationKey;
            // The remaining strings go through setters that allow null, so any text, including an
            // empty string, is stored exactly as given.
            mobileProfileName.Formatted = Formatted;
            mobileProfileName.FamilyName = FamilyName;
            mobileProfileName.GivenName = GivenName;
            mobileProfileName.MiddleName = MiddleName;
            mobileProfileName.HonorificPrefix = HonorificPrefix;
            mobileProfileName.HonorificSuffix = HonorificSuffix;
            // The returned entity is not attached to any context, and neither ProfileName nor Name
            // is set; linking it to a profile needs separate assignments.
            return mobileProfileName;
        }

        #endregion
    
        #region 基本属性

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // The getter returns the backing field directly; scalar reads never touch the
            // relationship manager or any context.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents ordinally, so assigning an equal string, even a
                // different instance, is a no-op and the entity is not marked changed. Example:
                // with the field holding "K1", assigning "K1" skips the body, while "k1" goes
                // through.
                if (_InternalKey != value)
                {
                    // The changing report must come before the write so that whatever observes the
                    // inherited change reporting can still see the old key value; swapping the
                    // order with the write would report a change whose prior value is already
                    // gone.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue reject null for this non-nullable key
                    // by throwing; in that case the field keeps its old value and
                    // ReportPropertyChanged below is never reached.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // The changed report follows the write, so observers reading InternalKey at
                    // this point get the new value.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key; only the setter above writes it.
        /// </summary>
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            // NavigationKey is declared nullable, so clearing it to null is accepted and reported
            // like any other change.
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // With true as the second argument SetValidValue does not reject null, so null
                    // and any string are both stored as given.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Backing store for NavigationKey; null until a non-null value is assigned.
        /// </summary>
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Formatted
        {
            get
            {
                return _Formatted;
            }
            // Formatted is an independent column: nothing here builds it from FamilyName,
            // GivenName or the other name parts, and changing those leaves it untouched.
            set
            {
                // As with the other nullable strings, both the null-to-null case and the
                // equal-string case fall through without any report.
                if (_Formatted != value)
                {
                    ReportPropertyChanging("Formatted");
                    _Formatted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Formatted");
                }
            }
        }
        private global::System.String _Formatted;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FamilyName
        {
            get
            {
                return _FamilyName;
            }
            // Setting FamilyName does not update Formatted or any other part; each name column is
            // compared, validated and reported on its own.
            set
            {
                if (_FamilyName != value)
                {
                    ReportPropertyChanging("FamilyName");
                    _FamilyName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FamilyName");
                }
            }
        }
        private global::System.String _FamilyName;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String GivenName
        {
            get
            {
                return _GivenName;
            }
            // GivenName follows the same compare, report, store, report sequence; an assignment of
            // the current value is silently skipped.
            set
            {
                if (_GivenName != value)
                {
                    ReportPropertyChanging("GivenName");
                    _GivenName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("GivenName");
                }
            }
        }
        private global::System.String _GivenName;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MiddleName
        {
            get
            {
                return _MiddleName;
            }
            // MiddleName allows null, which is the usual way to say there is none; an empty string
            // is kept as a distinct value because the comparison is by contents.
            set
            {
                if (_MiddleName != value)
                {
                    ReportPropertyChanging("MiddleName");
                    _MiddleName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MiddleName");
                }
            }
        }
        private global::System.String _MiddleName;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String HonorificPrefix
        {
            get
            {
                return _HonorificPrefix;
            }
            // HonorificPrefix is stored verbatim; no trimming or case folding is applied before
            // the comparison, so "Dr" and "Dr " count as different values.
            set
            {
                if (_HonorificPrefix != value)
                {
                    ReportPropertyChanging("HonorificPrefix");
                    _HonorificPrefix = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HonorificPrefix");
                }
            }
        }
        private global::System.String _HonorificPrefix;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String HonorificSuffix
        {
            get
            {
                return _HonorificSuffix;
            }
            // HonorificSuffix is the last scalar column of this entity; like the others it is
            // nullable and unchecked beyond the null rule.
            set
            {
                if (_HonorificSuffix != value)
                {
                    ReportPropertyChanging("HonorificSuffix");
                    _HonorificSuffix = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HonorificSuffix");
                }
            }
        }
        private global::System.String _HonorificSuffix;

        #endregion
        #region 导航属性

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileBaseProfileProfileNameToMobileProfileName", "MobileBaseProfile")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public MobileBaseProfile ProfileName
        {
            // No field backs this property: the getter fetches the reference named by the
            // qualified relationship name and the MobileBaseProfile role, then returns its Value,
            // which is null when no related profile is present. The qualified name is the
            // attribute's namespace, a dot, and its relationship name, e.g.
            // Milerel.DataServices.EF.Model.OBNORA.DataModel + . +
            // MobileBaseProfileProfileNameToMobileProfileName; changing one string without the
            // other breaks the lookup.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileBaseProfile").Value;
            }
            // Assigning Value replaces the single related MobileBaseProfile, and assigning null
            // removes the link. XmlIgnore and SoapIgnore keep this property out of XML and SOAP
            // output, while DataMember keeps it in data-contract serialization.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileBaseProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileBaseProfile> ProfileNameReference
        {
            // Hands out the EntityReference object itself, for work the plain property cannot do,
            // such as Load or checking IsLoaded; Browsable(false) hides it from designers.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileBaseProfile");
            }
            // This setter exists so that data-contract deserialization, which sees the property as
            // a data member, can hand back a rebuilt reference.
            set 
            {
                // A null assignment is ignored and the current reference is kept; only a non-null
                // reference reaches InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileBaseProfile", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileNameToMobileProfileName", "MobileFullProfile")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public MobileFullProfile Name
        {
            // Name resolves a different relationship, MobileFullProfileNameToMobileProfileName, in
            // the MobileFullProfile role, so this entity can hang off a base profile through
            // ProfileName and a full profile through Name at the same time. The getter returns
            // null when no full profile is related or present.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileNameToMobileProfileName", "MobileFullProfile").Value;
            }
            // Writing Value links this name to one MobileFullProfile, replacing any earlier one;
            // null unlinks it. The relationship name here must match the one in the attribute
            // above.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileNameToMobileProfileName", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileFullProfile> NameReference
        {
            // Same relationship and role strings as the Name getter; the two must stay identical
            // or Name and NameReference would point at different ends.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileNameToMobileProfileName", "MobileFullProfile");
            }
            set 
            {
                // As for ProfileNameReference, a null value leaves the existing reference alone.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileNameToMobileProfileName", "MobileFullProfile", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileProfileOrganization")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileProfileOrganization : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region 工厂方法
    
        /// <summary>
        /// Create a new MobileProfileOrganization object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Department">Initial value of the Department property.</param>
        /// <param name="Title">Initial value of the Title property.</param>
        /// <param name="Type">Initial value of the Type property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        public static MobileProfileOrganization CreateMobileProfileOrganization(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Name, global::System.String Department, global::System.String Title, global::System.String Type, global::System.String StartDate, global::System.String EndDate, global::System.String Location, global::System.String Description)
        {
            // Construction matches CreateMobileProfileName: a blank instance filled through ten
            // string setters. StartDate and EndDate are strings here, so no date parsing, ordering
            // or range check happens; "2020" and "soon" are stored alike.
            MobileProfileOrganization mobileProfileOrganization = new MobileProfileOrganization();
            // A null key behaves as in the other factory: the null field equals the null argument,
            // so the setter does nothing.
            mobileProfileOrganization.InternalKey = InternalKey;
            mobileProfileOrganization.NavigationKey = NavigationKey;
            mobileProfileOrganization.Name = Name;
            mobileProfileOrganization.Department = Department;
            mobileProfileOrganization.Title = Title;
            mobileProfileOrganization.Type = Type;
            mobileProfileOrganization.StartDate = StartDate;
            mobileProfileOrganization.EndDate = EndDate;
            mobileProfileOrganization.Location = Location;
            mobileProfileOrganization.Description = Description;
            // The Organization navigation property is left unset, so the new entity belongs to no
            // profile until it is linked.
            return mobileProfileOrganization;
        }

        #endregion

        #region 基本属性

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Same ordinal string comparison as every other key setter: equal text is skipped
                // without reports.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument rejects null for this key; the throw happens after the
                    // changing report and before the field changes.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Name
        {
            // Name here is a plain scalar column of the organization, unrelated to the Name
            // navigation property on MobileProfileName.
            get
            {
                return _Name;
            }
            set
            {
                // An unchanged name is skipped; a changed one, null included, is reported and
                // stored.
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    _Name = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Department
        {
            get
            {
                return _Department;
            }
            set
            {
                if (_Department != value)
                {
                    ReportPropertyChanging("Department");
                    _Department = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Department");
                }
            }
        }
        private global::System.String _Department;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Title
        {
            get
            {
                return _Title;
            }
            set
            {
                if (_Title != value)
                {
                    ReportPropertyChanging("Title");
                    _Title = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Title");
                }
            }
        }
        private global::System.String _Title;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Type
        {
            // Type is a free string; no set of allowed values is enforced.
            get
            {
                return _Type;
            }
            set
            {
                if (_Type != value)
                {
                    ReportPropertyChanging("Type");
                    _Type = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                }
            }
        }
        private global::System.String _Type;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String StartDate
        {
            get
            {
                return _StartDate;
            }
            // Because StartDate is text, an assignment of the same date in another format counts
            // as a change and is reported.
            set
            {
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private global::System.String _StartDate;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EndDate
        {
            get
            {
                return _EndDate;
            }
            // Nothing compares EndDate with StartDate, so an end before the start is stored as
            // given.
            set
            {
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private global::System.String _EndDate;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            // Location follows the same nullable-string pattern as the other columns.
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    _Location = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            // Description, like every other non-key column, may be null and has no length check.
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;

        #endregion

        #region 导航属性

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileOrganizationToMobileProfileOrganization", "MobileFullProfile")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public MobileFullProfile Organization
        {
            // Organization resolves MobileFullProfileOrganizationToMobileProfileOrganization in
            // the MobileFullProfile role and returns the one related full profile, or null when
            // none is present. The relationship string must equal the attribute's namespace, a dot
            // and the relationship name.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileOrganizationToMobileProfileOrganization", "MobileFullProfile").Value;
            }
            // Assigning a profile replaces the existing link and null removes it; the property is
            // excluded from XML and SOAP output but kept as a data member.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileOrganizationToMobileProfileOrganization", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileFullProfile> OrganizationReference
        {
            // Returns the EntityReference for the same relationship and role, for Load and
            // IsLoaded style access.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileOrganizationToMobileProfileOrganization", "MobileFullProfile");
            }
            set 
            {
                // A null assignment is ignored; a non-null one initializes the reference through
                // the relationship manager.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileOrganizationToMobileProfileOrganization", "MobileFullProfile", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobilePurchaseItem")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobilePurchaseItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region 工厂方法
    
        /// <summary>
        /// Create a new MobilePurchaseItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNo">Initial value of the OrderNo property.</param>
        /// <param name="OrderLineNo">Initial value of the OrderLineNo property.</param>
        /// <param name="OrderDate">Initial value of the OrderDate property.</param>
        /// <param name="InvoiceNo">Initial value of the InvoiceNo property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="TotalAmount">Initial value of the TotalAmount property.</param>
        /// <param name="OpenBalance">Initial value of the OpenBalance property.</param>
        /// <param name="SubSystem">Initial value of the SubSystem property.</param>
        public static MobilePurchaseItem CreateMobilePurchaseItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNo, global::System.Int32 OrderLineNo, global::System.DateTime OrderDate, global::System.String InvoiceNo, global::System.String ShortName, global::System.Decimal TotalAmount, global::System.Decimal OpenBalance, global::System.String SubSystem)
        {
            // The value-type parameters (Int32, DateTime, Decimal) convert implicitly to the
            // Nullable properties they are assigned to, so an item built here always starts with
            // OrderLineNo, OrderDate, TotalAmount and OpenBalance holding values. Example:
            // OrderLineNo 3 becomes a Nullable<int> with HasValue true, which differs from the
            // null field, so the setter reports and stores it.
            MobilePurchaseItem mobilePurchaseItem = new MobilePurchaseItem();
            mobilePurchaseItem.InternalKey = InternalKey;
            mobilePurchaseItem.NavigationKey = NavigationKey;
            mobilePurchaseItem.OrderNo = OrderNo;
            mobilePurchaseItem.OrderLineNo = OrderLineNo;
            // A default DateTime argument is still a value, not null, so it is stored and reported
            // like any other date.
            mobilePurchaseItem.OrderDate = OrderDate;
            mobilePurchaseItem.InvoiceNo = InvoiceNo;
            mobilePurchaseItem.ShortName = ShortName;
            mobilePurchaseItem.TotalAmount = TotalAmount;
            mobilePurchaseItem.OpenBalance = OpenBalance;
            mobilePurchaseItem.SubSystem = SubSystem;
            // PurchaseList is not set, so the item is not yet tied to a purchase-history output.
            return mobilePurchaseItem;
        }

        #endregion
        #region 基本属性

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Key comparison, validation and reporting follow the same sequence as in the
                // other two entity types.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Null is rejected here by a throw from SetValidValue after the changing
                    // report has been made.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrderNo
        {
            get
            {
                return _OrderNo;
            }
            set
            {
                // OrderNo is a string, so "0012" and "12" are different order numbers for this
                // setter.
                if (_OrderNo != value)
                {
                    ReportPropertyChanging("OrderNo");
                    _OrderNo = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNo");
                }
            }
        }
        private global::System.String _OrderNo;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> OrderLineNo
        {
            // Reading returns the nullable field; callers must check HasValue, since a null line
            // number is a valid state.
            get
            {
                return _OrderLineNo;
            }
            set
            {
                // The lifted != on Nullable<int> treats two nulls as equal and null versus any
                // number as different, so 0 replacing null is a real change and is reported.
                if (_OrderLineNo != value)
                {
                    ReportPropertyChanging("OrderLineNo");
                    // This SetValidValue overload takes no nullability flag, so any line number,
                    // zero, negative or null, is accepted.
                    _OrderLineNo = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNo");
                }
            }
        }
        /// <summary>
        /// Nullable backing store; null until assigned, although the factory always gives it a
        /// value.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _OrderLineNo;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> OrderDate
        {
            get
            {
                return _OrderDate;
            }
            set
            {
                // Nullable<DateTime> comparison uses DateTime equality, which compares ticks only,
                // so two values with the same ticks but a different Kind count as equal and the
                // second assignment is skipped.
                if (_OrderDate != value)
                {
                    ReportPropertyChanging("OrderDate");
                    // The date is stored as passed, with its Kind, and without rounding or range
                    // checks.
                    _OrderDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _OrderDate;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String InvoiceNo
        {
            get
            {
                return _InvoiceNo;
            }
            set
            {
                // InvoiceNo is independent of OrderNo; nothing checks that both or neither are
                // present.
                if (_InvoiceNo != value)
                {
                    ReportPropertyChanging("InvoiceNo");
                    _InvoiceNo = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InvoiceNo");
                }
            }
        }
        private global::System.String _InvoiceNo;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                // ShortName is stored as given; an empty string and null remain distinct values.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> TotalAmount
        {
            get
            {
                return _TotalAmount;
            }
            set
            {
                // Decimal equality is numeric, so 10.0m and 10.00m compare equal and replacing one
                // with the other is skipped; the field keeps the scale of whichever was stored
                // first.
                if (_TotalAmount != value)
                {
                    ReportPropertyChanging("TotalAmount");
                    // No sign or range check is applied; a negative total is stored as given.
                    _TotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalAmount;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> OpenBalance
        {
            get
            {
                return _OpenBalance;
            }
            set
            {
                // Nothing ties OpenBalance to TotalAmount: each amount is compared and stored on
                // its own, so a balance larger than the total, or negative, is accepted.
                if (_OpenBalance != value)
                {
                    ReportPropertyChanging("OpenBalance");
                    _OpenBalance = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OpenBalance");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _OpenBalance;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SubSystem
        {
            get
            {
                return _SubSystem;
            }
            set
            {
                // SubSystem is free text; no list of accepted values is enforced by this setter.
                if (_SubSystem != value)
                {
                    ReportPropertyChanging("SubSystem");
                    _SubSystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubSystem");
                }
            }
        }
        private global::System.String _SubSystem;

        #endregion

        #region 导航属性

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobileGetPurchaseHistoryOutput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public MobileGetPurchaseHistoryOutput PurchaseList
        {
            // Despite its plural name this property yields a single
            // MobileGetPurchaseHistoryOutput, the MobileGetPurchaseHistoryOutput role of the
            // ...PurchaseListToMobilePurchaseItem relationship; each item points at one output,
            // and the getter returns null when that output is not present.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobileGetPurchaseHistoryOutput").Value;
            }
            // Assigning an output moves the item to it, replacing any earlier link; assigning null
            // detaches the item from its output.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobileGetPurchaseHistoryOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileGetPurchaseHistoryOutput> PurchaseListReference
        {
            // Same relationship name and role as the PurchaseList getter; keep the two identical
            // so both views resolve the same reference.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobileGetPurchaseHistoryOutput");
            }
            set 
            {
                // A null assignment leaves the current reference in place; only a non-null
                // EntityReference is passed to InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobileGetPurchaseHistoryOutput", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
}
