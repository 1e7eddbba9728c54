/*
 * Holds one person's name parts as an Entity Framework entity keyed by InternalKey, with nullable
 * string columns for the formatted, family, given and middle names and the honorific prefix and
 * suffix. Values come in through CreateMobileProfileName, which runs each public setter in turn,
 * or through the setters directly. Every setter compares, reports the coming change, checks the
 * value with StructuralObject.SetValidValue, stores it and reports the finished change, so change
 * tracking sees each real edit. The two navigation pairs keep no fields: they read and write the
 * linked MobileBaseProfile and MobileFullProfile through the entity's RelationshipManager.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileProfileName")]
    public class MobileProfileName : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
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
            // The new instance starts with every field null, and each setter below compares
            // against that null.
            MobileProfileName mobileProfileName = new MobileProfileName();
            // A null InternalKey gets through here without error: null != null is false, so the
            // setter never reaches SetValidValue and the key simply stays null. A key such as "K1"
            // differs from null and is stored and reported.
            mobileProfileName.InternalKey = InternalKey;
            // The remaining arguments also go through their setters, so every non-null one raises
            // a changing and a changed notification for its property, in this order of assignment;
            // null arguments raise nothing.
            mobileProfileName.NavigationKey = NavigationKey;
            mobileProfileName.Formatted = Formatted;
            mobileProfileName.FamilyName = FamilyName;
            mobileProfileName.GivenName = GivenName;
            mobileProfileName.MiddleName = MiddleName;
            mobileProfileName.HonorificPrefix = HonorificPrefix;
            mobileProfileName.HonorificSuffix = HonorificSuffix;
            // Nothing here adds the object to a context, so it is returned detached.
            return mobileProfileName;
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
                // String != compares contents, not references, so assigning "K1" over an equal
                // "K1" raises no notifications and changes nothing.
                if (_InternalKey != value)
                {
                    // Raised before the field changes so the change tracker can take the old
                    // value; for an entity that is tracked and not in the Added state, EF refuses
                    // a change to a key property at this point with an InvalidOperationException.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable, so a null value throws
                    // ConstraintException here. By then the changing notification has already gone
                    // out, so the field keeps its old value and no changed notification follows:
                    // "K1" set to null gives changing, then the exception.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Raised only after the store succeeds; it must stay paired with the
                    // ReportPropertyChanging call above, using the same property name.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field of the entity key, null until a non-null key is assigned.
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
                // A change from null to a value, from a value to null, or between two different
                // strings passes this test; only equal contents or null over null are skipped.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true permits null, so clearing NavigationKey stores null without
                    // error; every non-key string column in this class is set the same way.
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
        public global::System.String Formatted
        {
            get
            {
                return _Formatted;
            }
            set
            {
                // Example: Formatted at null set to "Ann Lee" raises changing, stores and raises
                // changed; setting "Ann Lee" again stops at this test.
                if (_Formatted != value)
                {
                    ReportPropertyChanging("Formatted");
                    _Formatted = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Formatted");
                }
            }
        }
        private global::System.String _Formatted;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FamilyName
        {
            get
            {
                return _FamilyName;
            }
            set
            {
                if (_FamilyName != value)
                {
                    ReportPropertyChanging("FamilyName");
                    _FamilyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FamilyName");
                }
            }
        }
        private global::System.String _FamilyName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String GivenName
        {
            get
            {
                return _GivenName;
            }
            set
            {
                if (_GivenName != value)
                {
                    ReportPropertyChanging("GivenName");
                    _GivenName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("GivenName");
                }
            }
        }
        private global::System.String _GivenName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MiddleName
        {
            get
            {
                return _MiddleName;
            }
            set
            {
                if (_MiddleName != value)
                {
                    ReportPropertyChanging("MiddleName");
                    _MiddleName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MiddleName");
                }
            }
        }
        private global::System.String _MiddleName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String HonorificPrefix
        {
            get
            {
                return _HonorificPrefix;
            }
            set
            {
                if (_HonorificPrefix != value)
                {
                    ReportPropertyChanging("HonorificPrefix");
                    _HonorificPrefix = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HonorificPrefix");
                }
            }
        }
        private global::System.String _HonorificPrefix;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String HonorificSuffix
        {
            get
            {
                return _HonorificSuffix;
            }
            set
            {
                if (_HonorificSuffix != value)
                {
                    ReportPropertyChanging("HonorificSuffix");
                    // As with the other optional name parts, true lets HonorificSuffix be cleared
                    // to null.
                    _HonorificSuffix = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HonorificSuffix");
                }
            }
        }
        private global::System.String _HonorificSuffix;

    
        /// <summary>
        /// There are no comments for MobileBaseProfile in the schema.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileBaseProfileProfileNameToMobileProfileName", "MobileBaseProfile")]
        public MobileBaseProfile ProfileName
        {
            get
            {
                // No field backs this property: each read looks up the EntityReference by
                // qualified relationship name and target role, which must match the
                // EdmRelationshipNavigationPropertyAttribute above, and returns its Value, null
                // when no MobileBaseProfile is linked.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileBaseProfile").Value;
            }
            // Assigning Value links a different MobileBaseProfile or, with null, removes the link;
            // the relationship manager tracks that change, not ReportPropertyChanging.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileBaseProfile").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for MobileBaseProfile in the schema.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileBaseProfile> ProfileNameReference
        {
            get
            {
                // Returns the same EntityReference that ProfileName reads and writes, giving
                // callers its loading state, Load and related key, which the plain property hides.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileBaseProfile");
            }
            set
            {
                // A null value is ignored, so assigning null here neither clears nor replaces the
                // link; a non-null reference is wired into this entity's RelationshipManager by
                // InitializeRelatedReference, the path a DataContractSerializer takes when it sets
                // this DataMember during deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileBaseProfile", value);
                }
            }
        }
    
        /// <summary>
        /// There are no comments for MobileFullProfile in the schema.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileNameToMobileProfileName", "MobileFullProfile")]
        public MobileFullProfile Name
        {
            get
            {
                // Works like ProfileName but through a separate relationship and role, so the link
                // to a MobileFullProfile is held apart from the link to a MobileBaseProfile.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileNameToMobileProfileName", "MobileFullProfile").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileNameToMobileProfileName", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for MobileFullProfile in the schema.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileFullProfile> NameReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileNameToMobileProfileName", "MobileFullProfile");
            }
            set
            {
                // As with ProfileNameReference, null is skipped and only a non-null reference is
                // initialized.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileNameToMobileProfileName", "MobileFullProfile", value);
                }
            }
        }
    }

    #endregion
    
}
