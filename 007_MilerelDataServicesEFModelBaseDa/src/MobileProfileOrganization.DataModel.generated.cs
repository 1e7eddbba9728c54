/*
 * Holds one organization entry of a profile as an Entity Framework entity keyed by InternalKey,
 * with nullable string columns for the organization name, department, title, type, start and end
 * dates, location and description. CreateMobileProfileOrganization builds an object by running the
 * public setters in order. Each setter skips equal values, then reports the change, passes the
 * value through StructuralObject.SetValidValue, stores it and reports completion. The Organization
 * pair holds no field and reaches the owning MobileFullProfile through the RelationshipManager,
 * which keeps that link.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileProfileOrganization")]
    public class MobileProfileOrganization : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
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
            // Every field of the new object starts null, the baseline for each setter's
            // comparison.
            MobileProfileOrganization mobileProfileOrganization = new MobileProfileOrganization();
            // Only the key is non-nullable, yet a null argument here is not rejected: the field is
            // already null, so the setter's test fails and SetValidValue is skipped.
            mobileProfileOrganization.InternalKey = InternalKey;
            mobileProfileOrganization.NavigationKey = NavigationKey;
            // Name here is the organization's name column, the first of eight optional strings
            // assigned from here down; each non-null one raises a changing and a changed
            // notification for its property.
            mobileProfileOrganization.Name = Name;
            mobileProfileOrganization.Department = Department;
            mobileProfileOrganization.Title = Title;
            mobileProfileOrganization.Type = Type;
            // StartDate and EndDate are plain strings, so no parsing or ordering check happens: an
            // EndDate earlier than StartDate, or text that is no date at all, is stored as given.
            mobileProfileOrganization.StartDate = StartDate;
            mobileProfileOrganization.EndDate = EndDate;
            mobileProfileOrganization.Location = Location;
            mobileProfileOrganization.Description = Description;
            // Returned without being added to any context.
            return mobileProfileOrganization;
        }

        #endregion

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
                // Comparison is by string contents; "ORG-1" over an equal "ORG-1" is a no-op, with
                // no notifications.
                if (_InternalKey != value)
                {
                    // Announces the change while the old key is still in the field; a tracked
                    // entity past the Added state cannot have its key changed, and EF raises
                    // InvalidOperationException at this call.
                    ReportPropertyChanging("InternalKey");
                    // false makes SetValidValue throw ConstraintException for null, after
                    // ReportPropertyChanging has already been raised; the field is then left as it
                    // was before the assignment.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Completes the notification pair only when the new key was actually stored.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Entity key field; holds null only until the first non-null key is set.
        /// </summary>
        private global::System.String _InternalKey;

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
                    ReportPropertyChanging("NavigationKey");
                    // Nullable column: true lets null through, so NavigationKey can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    // true on every non-key column in this class, so each of them accepts null.
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Department
        {
            get
            {
                return _Department;
            }
            set
            {
                // Example: Department "Sales" set to "Sales " with a trailing space differs, so it
                // is reported and stored; no trimming is done.
                if (_Department != value)
                {
                    ReportPropertyChanging("Department");
                    _Department = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Department");
                }
            }
        }
        private global::System.String _Department;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Title
        {
            get
            {
                return _Title;
            }
            set
            {
                // Title, like the other optional columns, treats an empty string and null as
                // different values, so switching between them is reported.
                if (_Title != value)
                {
                    ReportPropertyChanging("Title");
                    _Title = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Title");
                }
            }
        }
        private global::System.String _Title;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                if (_Type != value)
                {
                    ReportPropertyChanging("Type");
                    _Type = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                }
            }
        }
        private global::System.String _Type;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    // The string is stored untouched; SetValidValue with true only checks
                    // nullability.
                    _StartDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private global::System.String _StartDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private global::System.String _EndDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    // Location text is stored as passed, with no length or format check in this
                    // class.
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                // Description uses the same compare, report, store, report sequence; storing
                // before ReportPropertyChanging would stop the change tracker from capturing the
                // old value first.
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;

    
        /// <summary>
        /// There are no comments for MobileFullProfile in the schema.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileOrganizationToMobileProfileOrganization", "MobileFullProfile")]
        public MobileFullProfile Organization
        {
            get
            {
                // Each read resolves the EntityReference by the qualified name
                // MobileFullProfileOrganizationToMobileProfileOrganization and role
                // MobileFullProfile, which must agree with the attribute above; Value is null when
                // no full profile is linked.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileOrganizationToMobileProfileOrganization", "MobileFullProfile").Value;
            }
            // Assigning another MobileFullProfile moves this entry to it, and null detaches it;
            // this change is tracked by the relationship manager, not by ReportPropertyChanging.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileOrganizationToMobileProfileOrganization", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for MobileFullProfile in the schema.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileFullProfile> OrganizationReference
        {
            get
            {
                // Exposes the underlying EntityReference, the same one Organization uses, for
                // callers that need its loading state or related key.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileOrganizationToMobileProfileOrganization", "MobileFullProfile");
            }
            set
            {
                // null is ignored, so assigning null leaves the current link; a non-null reference
                // is attached through InitializeRelatedReference, the path taken when a
                // DataContractSerializer sets this DataMember during deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileOrganizationToMobileProfileOrganization", "MobileFullProfile", value);
                }
            }
        }
    }

    #endregion
    
}
