/*
 * Defines an Entity Framework entity with a non-nullable string key, InternalKey, fifteen nullable
 * string columns, four child collections and one parent reference. Scalar values come in through
 * the static factory or the property setters. Each setter skips a value equal to the current one,
 * raises the changing notification, passes the value through StructuralObject.SetValidValue and
 * then raises the changed notification, so change tracking sees every real edit. Navigation
 * properties have no fields of their own: they read and write the RelationshipManager by
 * relationship name and role name, so the strings in the attributes and in the getters must agree.
 * The object graph can be serialized by data contract, which preserves shared references, or by
 * XmlSerializer, which leaves out the Entry link.
 */
using System;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
  /// <summary>
  /// Entity type bound to the conceptual model through EdmEntityType. DataContract with
  /// IsReference=true makes the data contract serializer write each instance once and refer back to
  /// it by id. That lets a graph in which this profile is reached twice, for example through Entry
  /// and back, be serialized without endless recursion.
  /// </summary>
  [Serializable()]
  [DataContract(IsReference=true)]
  [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileBaseProfile")]
  public class MobileBaseProfile : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
  {
    #region Factory Method
    /// <summary>
    /// Create a new MobileBaseProfile object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="Id">Initial value of the Id property.</param>
    /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
    /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
    /// <param name="EncrMasterCustomerId">Initial value of the EncrMasterCustomerId property.</param>
    /// <param name="EncrSubCustomerId">Initial value of the EncrSubCustomerId property.</param>
    /// <param name="DisplayName">Initial value of the DisplayName property.</param>
    /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
    /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
    /// <param name="PreferredCurrency">Initial value of the PreferredCurrency property.</param>
    /// <param name="JobTitle">Initial value of the JobTitle property.</param>
    /// <param name="CCType">Initial value of the CCType property.</param>
    /// <param name="CCNumber">Initial value of the CCNumber property.</param>
    /// <param name="ModOper">Initial value of the ModOper property.</param>
    /// <param name="UserKey">Initial value of the UserKey property.</param>
    public static MobileBaseProfile CreateMobileBaseProfile(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Id, global::System.String MasterCustomerId, global::System.String SubCustomerId, global::System.String EncrMasterCustomerId, global::System.String EncrSubCustomerId, global::System.String DisplayName, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String PreferredCurrency, global::System.String JobTitle, global::System.String CCType, global::System.String CCNumber, global::System.String ModOper, global::System.String UserKey)
    {
        // Builds the object with the parameterless constructor and then assigns every argument
        // through its public setter. Each value therefore passes SetValidValue and raises the same
        // notifications as a later edit would.
        MobileBaseProfile mobileBaseProfile = new MobileBaseProfile();
        // InternalKey is assigned first and is the only non-nullable value.
        // CreateMobileBaseProfile(null, ...) throws a ConstraintException here, before any other
        // property is set, and returns nothing. With "K1" as the key, every other argument may be
        // null.
        mobileBaseProfile.InternalKey = InternalKey;
        mobileBaseProfile.NavigationKey = NavigationKey;
        mobileBaseProfile.Id = Id;
        mobileBaseProfile.MasterCustomerId = MasterCustomerId;
        mobileBaseProfile.SubCustomerId = SubCustomerId;
        mobileBaseProfile.EncrMasterCustomerId = EncrMasterCustomerId;
        mobileBaseProfile.EncrSubCustomerId = EncrSubCustomerId;
        mobileBaseProfile.DisplayName = DisplayName;
        mobileBaseProfile.OrganizationId = OrganizationId;
        mobileBaseProfile.OrganizationUnitId = OrganizationUnitId;
        mobileBaseProfile.PreferredCurrency = PreferredCurrency;
        mobileBaseProfile.JobTitle = JobTitle;
        mobileBaseProfile.CCType = CCType;
        mobileBaseProfile.CCNumber = CCNumber;
        mobileBaseProfile.ModOper = ModOper;
        mobileBaseProfile.UserKey = UserKey;
        // The new object was created with new and never added to a context, so it is detached
        // until the caller attaches or adds it.
        return mobileBaseProfile;
    }
    #endregion
    #region Primitive Properties
    
    /// <summary>
    /// Entity key column (EntityKeyProperty=true, IsNullable=false). DataMember includes it in data
    /// contract output.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
    public global::System.String InternalKey
    {
        get
        {
            return this._InternalKey;
        }
        set
        {
            // String != compares by value, so assigning an equal string, even a different
            // instance, returns here without any notification and leaves the entity unmodified.
            if (this._InternalKey != value)
            {
                // The changing notification fires while the old value is still in the field, and
                // the changed notification fires after the write. Keep this order when editing any
                // setter in this class.
                this.ReportPropertyChanging("InternalKey");
                // SetValidValue with isNullable false throws a ConstraintException on null and
                // otherwise returns the value unchanged. A null therefore gets past the equality
                // check above but is rejected here, after the changing notification has already
                // fired.
                this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                this.ReportPropertyChanged("InternalKey");
            }
        }
    }
    /// <summary>
    /// Backing field. It starts as null, so the entity has no valid key until InternalKey is set.
    /// </summary>
    private global::System.String _InternalKey;
    
    /// <summary>
    /// Optional column. Here IsNullable=true in the attribute and true is passed to SetValidValue,
    /// so null is stored as given.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String NavigationKey
    {
        get
        {
            return this._NavigationKey;
        }
        set
        {
            // Setting null over null is skipped by this check. Setting null over "A" passes the
            // check and is stored, because this property accepts null.
            if (this._NavigationKey != value)
            {
                this.ReportPropertyChanging("NavigationKey");
                this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("NavigationKey");
            }
        }
    }
    private global::System.String _NavigationKey;
    
    /// <summary>
    /// Id is an ordinary nullable column and not part of the entity key. Only InternalKey
    /// identifies the entity.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String Id
    {
        get
        {
            return this._Id;
        }
        set
        {
            if (this._Id != value)
            {
                this.ReportPropertyChanging("Id");
                this._Id = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("Id");
            }
        }
    }
    private global::System.String _Id;
    
    /// <summary>
    /// MasterCustomerId and SubCustomerId follow the same compare, notify, validate and write steps
    /// as the other nullable setters, each on its own backing field.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String MasterCustomerId
    {
        get
        {
            return this._MasterCustomerId;
        }
        set
        {
            if (this._MasterCustomerId != value)
            {
                this.ReportPropertyChanging("MasterCustomerId");
                this._MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("MasterCustomerId");
            }
        }
    }
    private global::System.String _MasterCustomerId;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String SubCustomerId
    {
        get
        {
            return this._SubCustomerId;
        }
        set
        {
            if (this._SubCustomerId != value)
            {
                this.ReportPropertyChanging("SubCustomerId");
                this._SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("SubCustomerId");
            }
        }
    }
    private global::System.String _SubCustomerId;
    
    /// <summary>
    /// EncrMasterCustomerId is validated only for null, like any nullable string here. Nothing in
    /// this class derives its value from MasterCustomerId or checks one against the other.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String EncrMasterCustomerId
    {
        get
        {
            return this._EncrMasterCustomerId;
        }
        set
        {
            if (this._EncrMasterCustomerId != value)
            {
                this.ReportPropertyChanging("EncrMasterCustomerId");
                this._EncrMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("EncrMasterCustomerId");
            }
        }
    }
    private global::System.String _EncrMasterCustomerId;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String EncrSubCustomerId
    {
        get
        {
            return this._EncrSubCustomerId;
        }
        set
        {
            if (this._EncrSubCustomerId != value)
            {
                this.ReportPropertyChanging("EncrSubCustomerId");
                this._EncrSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("EncrSubCustomerId");
            }
        }
    }
    private global::System.String _EncrSubCustomerId;
    
    /// <summary>
    /// DisplayName takes any string, including empty and null. SetValidValue checks only for null,
    /// and this property allows it.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String DisplayName
    {
        get
        {
            return this._DisplayName;
        }
        set
        {
            if (this._DisplayName != value)
            {
                this.ReportPropertyChanging("DisplayName");
                this._DisplayName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("DisplayName");
            }
        }
    }
    private global::System.String _DisplayName;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String OrganizationId
    {
        get
        {
            return this._OrganizationId;
        }
        set
        {
            if (this._OrganizationId != value)
            {
                this.ReportPropertyChanging("OrganizationId");
                this._OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("OrganizationId");
            }
        }
    }
    private global::System.String _OrganizationId;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String OrganizationUnitId
    {
        get
        {
            return this._OrganizationUnitId;
        }
        set
        {
            if (this._OrganizationUnitId != value)
            {
                this.ReportPropertyChanging("OrganizationUnitId");
                this._OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("OrganizationUnitId");
            }
        }
    }
    private global::System.String _OrganizationUnitId;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String PreferredCurrency
    {
        get
        {
            return this._PreferredCurrency;
        }
        set
        {
            if (this._PreferredCurrency != value)
            {
                this.ReportPropertyChanging("PreferredCurrency");
                this._PreferredCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("PreferredCurrency");
            }
        }
    }
    private global::System.String _PreferredCurrency;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String JobTitle
    {
        get
        {
            return this._JobTitle;
        }
        set
        {
            if (this._JobTitle != value)
            {
                this.ReportPropertyChanging("JobTitle");
                this._JobTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("JobTitle");
            }
        }
    }
    private global::System.String _JobTitle;
    
    /// <summary>
    /// CCType and CCNumber are plain nullable strings with no format or length check in this class.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String CCType
    {
        get
        {
            return this._CCType;
        }
        set
        {
            if (this._CCType != value)
            {
                this.ReportPropertyChanging("CCType");
                this._CCType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("CCType");
            }
        }
    }
    private global::System.String _CCType;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String CCNumber
    {
        get
        {
            return this._CCNumber;
        }
        set
        {
            if (this._CCNumber != value)
            {
                this.ReportPropertyChanging("CCNumber");
                this._CCNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("CCNumber");
            }
        }
    }
    private global::System.String _CCNumber;
    
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String ModOper
    {
        get
        {
            return this._ModOper;
        }
        set
        {
            if (this._ModOper != value)
            {
                // The name passed to ReportPropertyChanging and ReportPropertyChanged must match
                // the property name exactly, as it does in every setter here. A mismatch would
                // report the change against the wrong member.
                this.ReportPropertyChanging("ModOper");
                this._ModOper = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("ModOper");
            }
        }
    }
    private global::System.String _ModOper;
    
    /// <summary>
    /// UserKey is nullable and not part of the entity key despite its name. Only InternalKey
    /// carries EntityKeyProperty=true.
    /// </summary>
    [DataMember]
    [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
    public global::System.String UserKey
    {
        get
        {
            return this._UserKey;
        }
        set
        {
            if (this._UserKey != value)
            {
                this.ReportPropertyChanging("UserKey");
                this._UserKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                this.ReportPropertyChanged("UserKey");
            }
        }
    }
    private global::System.String _UserKey;
    #endregion
    #region Navigation Properties
    
    /// <summary>
    /// Child collection with no backing field, because the RelationshipManager holds the
    /// EntityCollection. SoapIgnore drops it from SOAP-encoded XML. XmlArray and XmlArrayItem make
    /// XmlSerializer write a ProfileName element that wraps one MobileProfileName element per item.
    /// </summary>
    [SoapIgnore]
    [DataMember]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileBaseProfileProfileNameToMobileProfileName", "MobileProfileName")]
    [XmlArray("ProfileName"), XmlArrayItem(ElementName = "MobileProfileName", Type = typeof(MobileProfileName))]
    public global::System.Data.Objects.DataClasses.EntityCollection<MobileProfileName> ProfileName
    {
        get
        {
            // Asks the RelationshipManager for the MobileProfileName end of the
            // namespace-qualified relationship. The manager creates that collection on the first
            // request and returns the same one after that. The qualified name must equal the
            // attribute's namespace, a dot and the relationship name, or no mapped association is
            // found.
            return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileProfileName>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileProfileName");
        }
        set
        {
            // A null value is ignored, so assigning null neither clears nor replaces the
            // collection. A non-null collection goes to InitializeRelatedCollection, which is how
            // a deserializer attaches a collection it built to this entity.
            if ((value != null))
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileProfileName>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileProfileName", value);
            }
        }
    }
    
    /// <summary>
    /// Same shape as ProfileName, for addresses. The relationship name is split into two literals
    /// that the compiler joins into one constant, so every split copy in the getter and setter must
    /// join to the identical name.
    /// </summary>
    [SoapIgnore]
    [DataMember]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileBaseProfileProfileAddressesToMobileProfileAdd" +
        "resses", "MobileProfileAddresses")]
    [XmlArray("ProfileAddresses"), XmlArrayItem(ElementName = "MobileProfileAddresses", Type = typeof(MobileProfileAddresses))]
    public global::System.Data.Objects.DataClasses.EntityCollection<MobileProfileAddresses> ProfileAddresses
    {
        get
        {
            // Passes the same joined relationship name and role as the attribute above, so the
            // getter and the setter work on one collection.
            return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileProfileAddresses>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileAddressesToMo" +
                    "bileProfileAddresses", "MobileProfileAddresses");
        }
        set
        {
            if ((value != null))
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileProfileAddresses>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileAddressesToMo" +
                        "bileProfileAddresses", "MobileProfileAddresses", value);
            }
        }
    }
    
    /// <summary>
    /// ProfileEmails and ProfileRoles both hold MobileNameValues. Only their relationship names
    /// keep the two lists apart, so swapping those names would move emails into roles and roles
    /// into emails.
    /// </summary>
    [SoapIgnore]
    [DataMember]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileBaseProfileProfileEmailsToMobileNameValue" +
        "s", "MobileNameValues")]
    [XmlArray("ProfileEmails"), XmlArrayItem(ElementName = "MobileNameValues", Type = typeof(MobileNameValues))]
    public global::System.Data.Objects.DataClasses.EntityCollection<MobileNameValues> ProfileEmails
    {
        get
        {
            return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileNameValues>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileEmailsToMobileNameV" +
                    "alues", "MobileNameValues");
        }
        set
        {
            if ((value != null))
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileNameValues>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileEmailsToMobileNameV" +
                        "alues", "MobileNameValues", value);
            }
        }
    }
    
    /// <summary>
    /// Same pattern as ProfileEmails, under a separate relationship, so an item added here does not
    /// appear in ProfileEmails.
    /// </summary>
    [SoapIgnore]
    [DataMember]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileBaseProfileProfileRolesToMobileNameValues", "MobileNameValues")]
    [XmlArray("ProfileRoles"), XmlArrayItem(ElementName = "MobileNameValues", Type = typeof(MobileNameValues))]
    public global::System.Data.Objects.DataClasses.EntityCollection<MobileNameValues> ProfileRoles
    {
        get
        {
            return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileNameValues>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileRolesToMobileNameValue" +
                    "s", "MobileNameValues");
        }
        set
        {
            if ((value != null))
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileNameValues>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileRolesToMobileNameValue" +
                        "s", "MobileNameValues", value);
            }
        }
    }
    
    /// <summary>
    /// Single parent reference rather than a collection. XmlIgnore and SoapIgnore leave it out of
    /// both XML forms, so XML output carries the child lists but not this link. DataMember keeps it
    /// in data contract output, where IsReference handles an object that is met twice.
    /// </summary>
    [XmlIgnore]
    [SoapIgnore]
    [DataMember]
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileValidateUserCredentialsOutputEntryToMobile" +
        "BaseProfile", "MobileValidateUserCredentialsOutput")]
    public global::Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutput Entry
    {
        get
        {
            // Returns the Value of the EntityReference for this relationship, which is null when
            // no related entity is attached to it.
            return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutputEntryToMo" +
                    "bileBaseProfile", "MobileValidateUserCredentialsOutput").Value;
        }
        // Unlike the collection setters, this setter does not filter null. Assigning null writes
        // null to Value and removes the link, and a non-null value replaces any current parent.
        set
        {
            ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutputEntryToMo" +
                    "bileBaseProfile", "MobileValidateUserCredentialsOutput").Value = value;
        }
    }
    
    /// <summary>
    /// Exposes the EntityReference object itself, which gives callers members such as Load and
    /// EntityKey that the Entry property hides. Browsable(false) keeps it out of designer property
    /// grids.
    /// </summary>
    [Browsable(false)]
    [DataMember]
    public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutput> EntryReference
    {
        get
        {
            // Uses the same relationship and role strings as Entry, so both properties act on one
            // reference.
            return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutputEntryToMo" +
                    "bileBaseProfile", "MobileValidateUserCredentialsOutput");
        }
        set
        {
            // As with the collections, null is ignored. A non-null reference goes to
            // InitializeRelatedReference, so a deserialized reference can be attached to this
            // entity.
            if ((value != null))
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileValidateUserCredentialsOutputEntryToMo" +
                        "bileBaseProfile", "MobileValidateUserCredentialsOutput", value);
            }
        }
    }

    #endregion

  }
}
