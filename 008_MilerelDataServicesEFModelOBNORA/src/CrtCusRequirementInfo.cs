/*
 * Defines an Entity Framework entity for a requirement row keyed by InternalKey, with scalar
 * columns, a link to one CrtCusCertificationInfo and a link to many CrtCusRequirementDetailInfo
 * rows. Each scalar setter first compares the new value with its backing field. Only on a change
 * does it report changing, validate and store the value, then report changed, so the change
 * tracker sees each edit. Navigation properties keep no state of their own: they look up the
 * relationship manager by relationship and role names that must match the model metadata. The
 * factory fills every scalar through those same setters.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Contexts
    
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CrtCusRequirementInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CrtCusRequirementInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CrtCusRequirementInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="RequirementId">Initial value of the RequirementId property.</param>
        /// <param name="RequirementStatusCode">Initial value of the RequirementStatusCode property.</param>
        /// <param name="RequirementDescription">Initial value of the RequirementDescription property.</param>
        /// <param name="NthWithinOption">Initial value of the NthWithinOption property.</param>
        /// <param name="RequirementSatisfiedDate">Initial value of the RequirementSatisfiedDate property.</param>
        public static CrtCusRequirementInfo CreateCrtCusRequirementInfo(string InternalKey, string NavigationKey, string RequirementId, string RequirementStatusCode, string RequirementDescription, long NthWithinOption, global::System.DateTime RequirementSatisfiedDate)
        {
            // Each assignment below goes through the public setter, so the new detached object
            // raises change notification for every value that differs from the field's default.
            // The long and DateTime parameters convert implicitly to the nullable properties, so
            // this factory never leaves NthWithinOption or RequirementSatisfiedDate null. A null
            // InternalKey equals the field's initial null, so that setter skips validation and no
            // exception is raised here.
            CrtCusRequirementInfo crtCusRequirementInfo = new CrtCusRequirementInfo();
            crtCusRequirementInfo.InternalKey = InternalKey;
            crtCusRequirementInfo.NavigationKey = NavigationKey;
            crtCusRequirementInfo.RequirementId = RequirementId;
            crtCusRequirementInfo.RequirementStatusCode = RequirementStatusCode;
            crtCusRequirementInfo.RequirementDescription = RequirementDescription;
            crtCusRequirementInfo.NthWithinOption = NthWithinOption;
            crtCusRequirementInfo.RequirementSatisfiedDate = RequirementSatisfiedDate;
            return crtCusRequirementInfo;
        }
        #endregion
        #region Simple Properties
        /// <summary>
        /// Backing field for the entity key; the Edm attribute marks it as non-nullable and part of
        /// the key, so it identifies the row within the object context.
        /// </summary>
        private string _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Strings compare by value, so assigning an equal string, for example "A" over
                // "A", raises no events and leaves the property unmodified.
                if (_InternalKey != value)
                {
                    // Changing must be reported before the field is overwritten so the change
                    // tracker can record the original value, and Changed afterwards marks the
                    // property modified; the name string must match the property name exactly.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue reject null with an exception,
                    // enforcing the non-nullable key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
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
                    // True allows null, matching IsNullable=true on this column; the other
                    // nullable string setters follow the same pattern.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _RequirementId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RequirementId
        {
            get
            {
                return _RequirementId;
            }
            set
            {
                if (_RequirementId != value)
                {
                    ReportPropertyChanging("RequirementId");
                    _RequirementId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RequirementId");
                }
            }
        }
        private string _RequirementStatusCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RequirementStatusCode
        {
            get
            {
                return _RequirementStatusCode;
            }
            set
            {
                if (_RequirementStatusCode != value)
                {
                    ReportPropertyChanging("RequirementStatusCode");
                    _RequirementStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RequirementStatusCode");
                }
            }
        }
        private string _RequirementDescription;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RequirementDescription
        {
            get
            {
                return _RequirementDescription;
            }
            set
            {
                if (_RequirementDescription != value)
                {
                    ReportPropertyChanging("RequirementDescription");
                    _RequirementDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RequirementDescription");
                }
            }
        }
        private Nullable<long> _NthWithinOption;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> NthWithinOption
        {
            get
            {
                return _NthWithinOption;
            }
            set
            {
                // This is a lifted comparison: null against 5 counts as a change, and so does 5
                // against null, so clearing the value also reports a change.
                if (_NthWithinOption != value)
                {
                    ReportPropertyChanging("NthWithinOption");
                    // The single-argument overload handles value types and passes the nullable
                    // value through unchanged.
                    _NthWithinOption = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NthWithinOption");
                }
            }
        }
        private Nullable<global::System.DateTime> _RequirementSatisfiedDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RequirementSatisfiedDate
        {
            get
            {
                return _RequirementSatisfiedDate;
            }
            set
            {
                // DateTime values compare to the tick, so two dates that differ only in time of
                // day still count as a change.
                if (_RequirementSatisfiedDate != value)
                {
                    ReportPropertyChanging("RequirementSatisfiedDate");
                    _RequirementSatisfiedDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequirementSatisfiedDate");
                }
            }
        }
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusCertificationInfo")]
        public CrtCusCertificationInfo Requirements
        {
            get
            {
                // Reads the single related certification through the relationship manager; Value
                // is null when no certification is related or tracked. Assigning through the
                // setter links this requirement to the given certification, and assigning null
                // removes the link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusCertificationInfo").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusCertificationInfo").Value = value;
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CrtCusCertificationInfo> RequirementsReference
        {
            get
            {
                // Exposes the reference object itself, so callers can inspect or load the
                // relationship rather than only its value; Browsable(false) hides it from
                // designers.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusCertificationInfo");
            }
            set
            {
                // Null is ignored, so a caller or deserializer passing nothing leaves the existing
                // relationship in place. A non-null reference is wired in with
                // InitializeRelatedReference, which is how a serialized reference is restored.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusCertificationInfo", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [XmlArrayAttribute("Details")]
        [XmlArrayItemAttribute("CrtCusRequirementDetailInfo", typeof(CrtCusRequirementDetailInfo))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementDetailInfo")]
        public EntityCollection<CrtCusRequirementDetailInfo> Details
        {
            get
            {
                // Returns the live collection of detail rows for this requirement. Adding or
                // removing items changes the relationship that the context tracks.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CrtCusRequirementDetailInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementDetailInfo");
            }
            set
            {
                // As with RequirementsReference, null is ignored, and a non-null collection is
                // attached through InitializeRelatedCollection, which is the path taken when the
                // collection is restored by deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CrtCusRequirementDetailInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementDetailInfo", value);
                }
            }
        }
        #endregion
    }
}
