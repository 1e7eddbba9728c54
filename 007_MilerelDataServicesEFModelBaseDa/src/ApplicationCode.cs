/*
 * Represents an Entity Framework entity identified by three required strings together:
 * SubsystemString, Type and Code. It also holds optional descriptive text, six optional option
 * strings, two optional flags, an optional display order, an optional resource number, and a
 * collection of related ApplicationSubcode entities reached through the relationship manager. A
 * static factory sets every scalar property through its setter. Each setter skips equal values,
 * raises the base class's before-change notice, validates with StructuralObject.SetValidValue,
 * stores, and raises the after-change notice. The subcode collection is included in data contract
 * output but left out by XmlSerializer and SOAP encoding.
 */
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    
    /// <Summary>
    /// <para>Entity <c>ApplicationCode</c> in the database.</para>
    /// </Summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ApplicationCode")]
    public class ApplicationCode : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {

        /// <Summary>
        /// Create a new <see cref="ApplicationCode"/> object.
        /// </Summary>
        /// <param name="SubsystemString">Initial value of <see cref="ApplicationCode.SubsystemString"/>.</param>
        /// <param name="Type">Initial value of <see cref="ApplicationCode.Type"/>.</param>
        /// <param name="Code">Initial value of <see cref="ApplicationCode.Code"/>.</param>
        /// <param name="Description">Initial value of <see cref="ApplicationCode.Description"/>.</param>
        /// <param name="Option1">Initial value of <see cref="ApplicationCode.Option1"/>.</param>
        /// <param name="Option2">Initial value of <see cref="ApplicationCode.Option2"/>.</param>
        /// <param name="Option3">Initial value of <see cref="ApplicationCode.Option3"/>.</param>
        /// <param name="Option4">Initial value of <see cref="ApplicationCode.Option4"/>.</param>
        /// <param name="AvailableToWebFlag">Initial value of <see cref="ApplicationCode.AvailableToWebFlag"/>.</param>
        /// <param name="DisplayOrder">Initial value of <see cref="ApplicationCode.DisplayOrder"/>.</param>
        /// <param name="ActiveFlag">Initial value of <see cref="ApplicationCode.ActiveFlag"/>.</param>
        /// <param name="HelpText">Initial value of <see cref="ApplicationCode.HelpText"/>.</param>
        /// <param name="Option5">Initial value of <see cref="ApplicationCode.Option5"/>.</param>
        /// <param name="Option6">Initial value of <see cref="ApplicationCode.Option6"/>.</param>
        /// <param name="ResourceId">Initial value of <see cref="ApplicationCode.ResourceId"/>.</param>
        /// <param name="UserInstruction">Initial value of <see cref="ApplicationCode.UserInstruction"/>.</param>
        public static ApplicationCode CreateApplicationCode(string SubsystemString, string Type, string Code, string Description, string Option1, string Option2, string Option3, string Option4, bool AvailableToWebFlag, int DisplayOrder, bool ActiveFlag, string HelpText, string Option5, string Option6, long ResourceId, string UserInstruction)
        {
            // Assigns all sixteen scalar values through the setters, including the three key
            // parts, so each is validated and announced as in any later assignment. A null key
            // part on a fresh object is not rejected, because the equality check skips it. The
            // subcode collection is not touched here.
            ApplicationCode applicationCode = new ApplicationCode();
            applicationCode.SubsystemString = SubsystemString;
            // Inside the factory the parameter named Type hides both the property and System.Type,
            // so this line copies the string argument into the property.
            applicationCode.Type = Type;
            applicationCode.Code = Code;
            applicationCode.Description = Description;
            applicationCode.Option1 = Option1;
            applicationCode.Option2 = Option2;
            applicationCode.Option3 = Option3;
            applicationCode.Option4 = Option4;
            // AvailableToWebFlag, DisplayOrder, ActiveFlag and ResourceId arrive as non-nullable
            // values. They convert implicitly and are never null right after construction.
            applicationCode.AvailableToWebFlag = AvailableToWebFlag;
            applicationCode.DisplayOrder = DisplayOrder;
            applicationCode.ActiveFlag = ActiveFlag;
            applicationCode.HelpText = HelpText;
            applicationCode.Option5 = Option5;
            applicationCode.Option6 = Option6;
            // The long argument converts to Nullable<long>; for example, 42 is stored as a
            // Nullable<long> holding 42.
            applicationCode.ResourceId = ResourceId;
            applicationCode.UserInstruction = UserInstruction;
            // During construction, each non-null argument raised one before/after notice pair,
            // because it differed from its field's null default.
            return applicationCode;
        }
        #region Primitive Properties
    
        /// <Summary>
        /// Column SubsystemString, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: No
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string SubsystemString
        {
            get
            {
                return _SubsystemString;
            }
            set
            {
                // Reassigning the same subsystem string returns early with no notices; the
                // comparison is ordinal and case-sensitive.
                if (_SubsystemString != value)
                {
                    
                    // The before-change notice sees the old key part still in place, and the
                    // after-change notice sees the new one.
                    this.ReportPropertyChanging("SubsystemString");
                    // False marks this key part as required, so null throws ConstraintException
                    // after the before-change notice but before the field changes.
                    _SubsystemString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("SubsystemString");
                }
            }
        }
        /// <summary>
        /// First of the three key parts; none of the three alone identifies an entity.
        /// </summary>
        private string _SubsystemString;
    
        /// <Summary>
        /// Column Type, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: No
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Type
        {
            get
            {
                return _Type;
            }
            set
            {
                // Inside this class, the simple name Type resolves to this property, so code added
                // here that needs System.Type must qualify it.
                if (_Type != value)
                {
                    
                    this.ReportPropertyChanging("Type");
                    // Second key part, also required: a null value throws ConstraintException
                    // rather than being stored.
                    _Type = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("Type");
                }
            }
        }
        private string _Type;
    
        /// <Summary>
        /// Column Code, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: No
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Code
        {
            get
            {
                return _Code;
            }
            set
            {
                // Third key part. Because the key is all three together, two objects with the same
                // Code but different Type are different entities.
                if (_Code != value)
                {
                    
                    this.ReportPropertyChanging("Code");
                    // As with the other key parts, false makes SetValidValue reject null.
                    _Code = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("Code");
                }
            }
        }
        private string _Code;
    
        /// <Summary>
        /// Column Description, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Description
        {
            get
            {
                return _Description;
            }
            set
            {
                // Optional text; an equal string reassigned raises no notices.
                if (_Description != value)
                {
                    
                    this.ReportPropertyChanging("Description");
                    // True lets null through, so the description can be cleared.
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
        private string _Description;
    
        /// <Summary>
        /// Column Option1, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Option1
        {
            get
            {
                return _Option1;
            }
            set
            {
                // Option1 through Option6 follow the same pattern and are independent; none is
                // derived from another.
                if (_Option1 != value)
                {
                    
                    this.ReportPropertyChanging("Option1");
                    // Each option is a nullable string stored verbatim with no trimming or format
                    // check.
                    _Option1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Option1");
                }
            }
        }
        private string _Option1;
    
        /// <Summary>
        /// Column Option2, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Option2
        {
            get
            {
                return _Option2;
            }
            set
            {
                if (_Option2 != value)
                {
                    
                    this.ReportPropertyChanging("Option2");
                    // Accepts null or any string, including an empty one, which counts as
                    // different from null.
                    _Option2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Option2");
                }
            }
        }
        private string _Option2;
    
        /// <Summary>
        /// Column Option3, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Option3
        {
            get
            {
                return _Option3;
            }
            set
            {
                if (_Option3 != value)
                {
                    
                    this.ReportPropertyChanging("Option3");
                    // A case-only change such as "a" to "A" passes the check and raises a notice
                    // pair.
                    _Option3 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Option3");
                }
            }
        }
        private string _Option3;
    
        /// <Summary>
        /// Column Option4, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Option4
        {
            get
            {
                return _Option4;
            }
            set
            {
                if (_Option4 != value)
                {
                    
                    this.ReportPropertyChanging("Option4");
                    // Like the other options, null clears the value without error.
                    _Option4 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Option4");
                }
            }
        }
        private string _Option4;
    
        /// <Summary>
        /// Column AvailableToWebFlag, Nullable&lt;bool&gt;
        /// </Summary>
        /// <value>
        /// Type: System.Nullable&lt;System.Boolean&gt;
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<bool> AvailableToWebFlag
        {
            get
            {
                return _AvailableToWebFlag;
            }
            set
            {
                // Null and false are distinct here, so moving from null to false raises a notice
                // pair.
                if (_AvailableToWebFlag != value)
                {
                    
                    this.ReportPropertyChanging("AvailableToWebFlag");
                    // The Nullable<bool> overload returns the value unchanged, so null, true and
                    // false are all stored as given.
                    _AvailableToWebFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AvailableToWebFlag");
                }
            }
        }
        private Nullable<bool> _AvailableToWebFlag;
    
        /// <Summary>
        /// Column DisplayOrder, Nullable&lt;int&gt;
        /// </Summary>
        /// <value>
        /// Type: System.Nullable&lt;System.Int32&gt;
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<int> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                // No uniqueness or range check applies; two codes may hold the same DisplayOrder,
                // and nothing in this class sorts by it.
                if (_DisplayOrder != value)
                {
                    
                    this.ReportPropertyChanging("DisplayOrder");
                    // Any int or null passes through unchanged, including 0 and negatives.
                    _DisplayOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("DisplayOrder");
                }
            }
        }
        private Nullable<int> _DisplayOrder;
    
        /// <Summary>
        /// Column ActiveFlag, Nullable&lt;bool&gt;
        /// </Summary>
        /// <value>
        /// Type: System.Nullable&lt;System.Boolean&gt;
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<bool> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // Going from true to null is a change and raises notices; null to null is skipped.
                if (_ActiveFlag != value)
                {
                    
                    this.ReportPropertyChanging("ActiveFlag");
                    // Stored exactly as given; nothing here links ActiveFlag to
                    // AvailableToWebFlag.
                    _ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        private Nullable<bool> _ActiveFlag;
    
        /// <Summary>
        /// Column HelpText, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string HelpText
        {
            get
            {
                return _HelpText;
            }
            set
            {
                // Only a real change in the string passes this check.
                if (_HelpText != value)
                {
                    
                    this.ReportPropertyChanging("HelpText");
                    // Nullable column, so null clears the help text without error.
                    _HelpText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("HelpText");
                }
            }
        }
        private string _HelpText;
    
        /// <Summary>
        /// Column Option5, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Option5
        {
            get
            {
                return _Option5;
            }
            set
            {
                if (_Option5 != value)
                {
                    
                    this.ReportPropertyChanging("Option5");
                    // Same nullable pattern as Option1 through Option4; null is accepted.
                    _Option5 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Option5");
                }
            }
        }
        private string _Option5;
    
        /// <Summary>
        /// Column Option6, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Option6
        {
            get
            {
                return _Option6;
            }
            set
            {
                if (_Option6 != value)
                {
                    
                    this.ReportPropertyChanging("Option6");
                    // Option6 is independent of Option5; setting one never changes the other.
                    _Option6 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Option6");
                }
            }
        }
        private string _Option6;
    
        /// <Summary>
        /// Column ResourceId, Nullable&lt;long&gt;
        /// </Summary>
        /// <value>
        /// Type: System.Nullable&lt;System.Int64&gt;
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<long> ResourceId
        {
            get
            {
                return _ResourceId;
            }
            set
            {
                // Lifted comparison on long?: 42 against 42 is skipped, but 42 against null raises
                // a notice pair.
                if (_ResourceId != value)
                {
                    
                    this.ReportPropertyChanging("ResourceId");
                    // The Nullable<long> overload returns the value unchanged, so any long or null
                    // is accepted.
                    _ResourceId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ResourceId");
                }
            }
        }
        private Nullable<long> _ResourceId;
    
        /// <Summary>
        /// Column UserInstruction, string
        /// </Summary>
        /// <value>
        /// Type: System.String
        /// <para>
        /// Allow Null: Yes
        /// </para>
        /// </value>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string UserInstruction
        {
            get
            {
                return _UserInstruction;
            }
            set
            {
                if (_UserInstruction != value)
                {
                    
                    this.ReportPropertyChanging("UserInstruction");
                    // Nullable column: null or any string is stored as given.
                    _UserInstruction = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("UserInstruction");
                }
            }
        }
        /// <summary>
        /// Backing store for UserInstruction, the last scalar column; within this class it is
        /// written only by its setter.
        /// </summary>
        private string _UserInstruction;

        #endregion
        #region Navigation Properties
    
        /// <Summary>
        /// Gets or Sets the ApplicationSubcode navigation property.
        /// </Summary>
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ApplicationCodeToApplicationSubcode", "ApplicationSubcode")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<ApplicationSubcode> ApplicationSubcode
        {
            get
            {
                // Each read asks the relationship manager for the collection tied to the
                // ApplicationCodeToApplicationSubcode relationship at its ApplicationSubcode end,
                // so these strings must match the model.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ApplicationSubcode>("Milerel.DataServices.EF.Model.Base.DataModel.ApplicationCodeToApplicationSubcode", "ApplicationSubcode");
            }
            set
            {
                // A null assignment is ignored and leaves the current collection in place. A
                // non-null collection is handed to InitializeRelatedCollection to become this
                // entity's end of the relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ApplicationSubcode>("Milerel.DataServices.EF.Model.Base.DataModel.ApplicationCodeToApplicationSubcode", "ApplicationSubcode", value);
                }
            }
        }

        #endregion
    }

}
