/*
 * Defines an Entity Framework entity for one field of a member directory structure: a name and
 * caption, three boolean flags, an input query string, a default value and a DisplayByDefault
 * number. It sits under a GetMemberDirectoryStructureOutput through Fields and owns a collection
 * of GetMemberDirectoryStructureOption through Options. Every scalar setter writes only when the
 * value changes, surrounding a StructuralObject.SetValidValue call with ReportPropertyChanging and
 * ReportPropertyChanged. The three flags and DisplayByDefault are nullable in the model, even
 * though the factory method takes plain bool and int arguments.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectoryStructureField")]
    [DataContractAttribute(IsReference=true)]
    public class GetMemberDirectoryStructureField : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberDirectoryStructureField object.
        /// </summary>
        public static GetMemberDirectoryStructureField CreateGetMemberDirectoryStructureField(global::System.String InternalKey, global::System.String NavigationKey, global::System.String FieldName, global::System.String FieldCaption, global::System.Boolean IsMultiSelect, global::System.Boolean IsPrefilter, global::System.String InputQueryString, global::System.String DefaultValue, global::System.Boolean IsAdvanceFilter, global::System.Int32 DisplayByDefault)
        {
            // The bool and int arguments convert implicitly to the nullable properties. An object
            // built here therefore has all four of them set; for example, passing false and 0
            // stores false and 0, not null. Only objects created with new, or later assigned null,
            // hold null there.
            GetMemberDirectoryStructureField getMemberDirectoryStructureField = new GetMemberDirectoryStructureField();
            getMemberDirectoryStructureField.InternalKey = InternalKey;
            getMemberDirectoryStructureField.NavigationKey = NavigationKey;
            getMemberDirectoryStructureField.FieldName = FieldName;
            getMemberDirectoryStructureField.FieldCaption = FieldCaption;
            getMemberDirectoryStructureField.IsMultiSelect = IsMultiSelect;
            getMemberDirectoryStructureField.IsPrefilter = IsPrefilter;
            getMemberDirectoryStructureField.InputQueryString = InputQueryString;
            getMemberDirectoryStructureField.DefaultValue = DefaultValue;
            getMemberDirectoryStructureField.IsAdvanceFilter = IsAdvanceFilter;
            getMemberDirectoryStructureField.DisplayByDefault = DisplayByDefault;
            return getMemberDirectoryStructureField;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// This is the entity key and is non-nullable in the model; it is validated the same way as
        /// in the sibling entities.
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
                // Strings compare by value, so reassigning the same key raises nothing.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException when null
                    // replaces an existing key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// NavigationKey is optional and stored as passed, null included.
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
    
        /// <summary>
        /// FieldName is nullable in the model. This class applies no uniqueness or format rule
        /// across the fields of one output.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FieldName
        {
            get
            {
                return _FieldName;
            }
            set
            {
                if (_FieldName != value)
                {
                    ReportPropertyChanging("FieldName");
                    _FieldName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FieldName");
                }
            }
        }
        private global::System.String _FieldName;
    
        /// <summary>
        /// FieldCaption is an optional string with the standard write-on-change setter.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FieldCaption
        {
            get
            {
                return _FieldCaption;
            }
            set
            {
                if (_FieldCaption != value)
                {
                    ReportPropertyChanging("FieldCaption");
                    _FieldCaption = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FieldCaption");
                }
            }
        }
        private global::System.String _FieldCaption;
    
        /// <summary>
        /// Nullable&lt;bool&gt; has three states: true, false and null. Readers must handle null;
        /// for example, GetValueOrDefault maps null to false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsMultiSelect
        {
            get
            {
                return _IsMultiSelect;
            }
            set
            {
                // The lifted inequality treats null and null as equal but null and false as
                // different, so changing from null to false does raise the change events.
                if (_IsMultiSelect != value)
                {
                    ReportPropertyChanging("IsMultiSelect");
                    // This single-argument overload of SetValidValue is for value types and has no
                    // nullability flag, so null passes through unchanged.
                    _IsMultiSelect = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMultiSelect");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsMultiSelect;
    
        /// <summary>
        /// IsPrefilter is a tri-state flag like IsMultiSelect; null, true and false are distinct
        /// stored values.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsPrefilter
        {
            get
            {
                return _IsPrefilter;
            }
            set
            {
                if (_IsPrefilter != value)
                {
                    ReportPropertyChanging("IsPrefilter");
                    _IsPrefilter = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsPrefilter");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsPrefilter;
    
        /// <summary>
        /// InputQueryString is an optional string, stored without any parsing in this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String InputQueryString
        {
            get
            {
                return _InputQueryString;
            }
            set
            {
                if (_InputQueryString != value)
                {
                    ReportPropertyChanging("InputQueryString");
                    _InputQueryString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InputQueryString");
                }
            }
        }
        private global::System.String _InputQueryString;
    
        /// <summary>
        /// DefaultValue is held as a string whatever the field's kind; it is nullable and kept
        /// exactly as assigned.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DefaultValue
        {
            get
            {
                return _DefaultValue;
            }
            set
            {
                if (_DefaultValue != value)
                {
                    ReportPropertyChanging("DefaultValue");
                    _DefaultValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultValue");
                }
            }
        }
        private global::System.String _DefaultValue;
    
        /// <summary>
        /// IsAdvanceFilter is a third tri-state flag; assigning the value it already holds,
        /// including null, changes nothing.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsAdvanceFilter
        {
            get
            {
                return _IsAdvanceFilter;
            }
            set
            {
                if (_IsAdvanceFilter != value)
                {
                    ReportPropertyChanging("IsAdvanceFilter");
                    _IsAdvanceFilter = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsAdvanceFilter");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsAdvanceFilter;
    
        /// <summary>
        /// DisplayByDefault is an Int32, not a bool, and no range is enforced here, so any Int32 or
        /// null is accepted.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> DisplayByDefault
        {
            get
            {
                return _DisplayByDefault;
            }
            set
            {
                // Changing from 0 to null, or from null to 0, counts as a change and raises both
                // notifications.
                if (_DisplayByDefault != value)
                {
                    ReportPropertyChanging("DisplayByDefault");
                    _DisplayByDefault = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayByDefault");
                }
            }
        }
        private Nullable<global::System.Int32> _DisplayByDefault;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// This is the collection of child options. XML output wraps them in an Options element
        /// with one GetMemberDirectoryStructureOption element per item. Each option's own Options
        /// reference is the other end of the same relationship, so adding an option here also sets
        /// its parent.
        /// </summary>
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureOption")]
        [XmlArray("Options")]
        [XmlArrayItem(ElementName="GetMemberDirectoryStructureOption", Type=typeof(GetMemberDirectoryStructureOption))]
        public EntityCollection<GetMemberDirectoryStructureOption> Options
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectoryStructureOption>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureOption");
            }
            set
            {
                // A null collection is ignored. A non-null one is bound to this field through
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectoryStructureOption>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureFieldOptionsToGetMemberDirectoryStructureOption", "GetMemberDirectoryStructureOption", value);
                }
            }
        }
    
        /// <summary>
        /// Despite its plural name, this is the single parent GetMemberDirectoryStructureOutput. It
        /// is excluded from XML and SOAP output so serialization walks only from output to fields
        /// to options.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureOutput")]
        public GetMemberDirectoryStructureOutput Fields
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureOutput").Value = value;
            }
        }
        /// <summary>
        /// Exposes the raw EntityReference to the parent output for loading or key access, and is
        /// hidden from designers.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMemberDirectoryStructureOutput> FieldsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryStructureOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureOutput");
            }
            set
            {
                // A null assignment does nothing. A non-null reference is attached to this field
                // with InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryStructureOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureOutput", value);
                }
            }
        }

        #endregion
    }
}
