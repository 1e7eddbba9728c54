/*
 * Defines an entity type with a non-null string key, an optional NavigationKey, Text and Value
 * strings, a three-state IsDefault flag and a single link to a ValidationIssue. Scalar setters
 * write only when the value really changes and wrap the write in ReportPropertyChanging and
 * ReportPropertyChanged. The link lives in the relationship manager under the
 * ValidationIssueResponseOptionsToValidationIssueResponseOption relationship, with ValidationIssue
 * as the role of the other end.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Application;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// IsReference lets the serializer write an option, and the issue it points to, once each even
    /// when they are reached more than once.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ValidationIssueResponseOption")]
    public class ValidationIssueResponseOption :  BusinessEntity
    {

        #region Factory Method
    
        /// <summary>
        /// Create a new ValidationIssueResponseOption object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Text">Initial value of the Text property.</param>
        /// <param name="Value">Initial value of the Value property.</param>
        /// <param name="IsDefault">Initial value of the IsDefault property.</param>
        public static ValidationIssueResponseOption CreateValidationIssueResponseOption(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Text, global::System.String Value, global::System.Boolean IsDefault)
        {
            // The factory takes IsDefault as a plain bool, which converts to a non-null bool?, so
            // options built here always hold true or false. For example, passing false moves the
            // field from null to false and raises both notifications.
            ValidationIssueResponseOption validationIssueResponseOption = new ValidationIssueResponseOption();
            validationIssueResponseOption.InternalKey = InternalKey;
            validationIssueResponseOption.NavigationKey = NavigationKey;
            validationIssueResponseOption.Text = Text;
            validationIssueResponseOption.Value = Value;
            validationIssueResponseOption.IsDefault = IsDefault;
            return validationIssueResponseOption;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// A null InternalKey throws a ConstraintException from SetValidValue once the field
        /// already holds a value. On a new object the inequality check skips null, and the key
        /// stays null.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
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
        public global::System.String Text
        {
            get
            {
                return _Text;
            }
            set
            {
                if (_Text != value)
                {
                    ReportPropertyChanging("Text");
                    _Text = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Text");
                }
            }
        }
        private global::System.String _Text;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public global::System.String Value
        {
            get
            {
                return _Value;
            }
            set
            {
                // The lowercase value is the setter's implicit argument and Value is this
                // property; the two names differ only in case.
                if (_Value != value)
                {
                    ReportPropertyChanging("Value");
                    _Value = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Value");
                }
            }
        }
        private global::System.String _Value;
        /// <summary>
        /// IsDefault has three states: true, false and null. The lifted != compares presence as
        /// well as the value, so going from null to false counts as a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsDefault
        {
            get
            {
                return _IsDefault;
            }
            set
            {
                if (_IsDefault != value)
                {
                    ReportPropertyChanging("IsDefault");
                    // The single-argument overload of SetValidValue for nullable values passes the
                    // value through, null included.
                    _IsDefault = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDefault");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsDefault;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// The linked ValidationIssue is read and written through the relationship manager, not a
        /// field, and reads as null while nothing is attached. XML and SOAP serialization leave it
        /// out; data-contract serialization includes it.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssue")]
		[DataMemberAttribute()]
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        public ValidationIssue ResponseOptions
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssue").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssue").Value = value;
            }
        }
		[DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<ValidationIssue> ResponseOptionsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssue");
            }
            set
            {
                // Null is ignored and the current reference stays. To remove the link, set
                // ResponseOptions to null instead.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssueResponseOptionsToValidationIssueResponseOption", "ValidationIssue", value);
                }
            }
        }

        #endregion

    }
}
