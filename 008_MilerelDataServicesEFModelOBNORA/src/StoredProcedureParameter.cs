/*
 * Defines an entity with a required string key, an optional second string key, a name, an optional
 * string value and an Int32 direction, plus a link back to one owning StoredProcedureRequest.
 * Every scalar setter follows the same sequence. It skips the assignment when the value is
 * unchanged. Otherwise it calls a Changing hook, reports the change start, stores the value
 * through SetValidValue, reports the change end and calls a Changed hook. The link uses the
 * relationship StoredProcedureRequestSPParameterListToStoredProcedureParameter, the same name the
 * request side uses for its parameter collection, so both ends read and write one association held
 * by the RelationshipManager.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Generated Data Model representing an entity of type 'StoredProcedureParameter'
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="StoredProcedureParameter")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class StoredProcedureParameter : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new StoredProcedureParameter object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Value">Initial value of the Value property.</param>
        /// <param name="Direction">Initial value of the Direction property.</param>
        public static StoredProcedureParameter CreateStoredProcedureParameter(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Name, global::System.String Value, global::System.Int32 Direction)
        {
            // The new object has null in every string field and 0 in Direction. The values below
            // are assigned through the public setters, so each one passes through the guard, hooks
            // and SetValidValue rather than going into the fields directly.
            StoredProcedureParameter storedProcedureParameter = new StoredProcedureParameter();
            // Because the fresh key field is null, passing a null InternalKey makes the inequality
            // guard false and the setter does nothing, so SetValidValue's null check is not
            // reached from this call.
            storedProcedureParameter.InternalKey = InternalKey;
            storedProcedureParameter.NavigationKey = NavigationKey;
            storedProcedureParameter.Name = Name;
            storedProcedureParameter.Value = Value;
            // Passing 0 for Direction likewise equals the default field and skips the setter; any
            // other number, such as 2, runs both hooks and both change reports.
            storedProcedureParameter.Direction = Direction;
            return storedProcedureParameter;
        }
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares text, not references, so assigning an equal string from
                // another instance counts as no change and fires nothing.
                if (_InternalKey != value)
                {
                    // The hook runs before anything is reported or stored, so an implementation
                    // still sees the old value in _InternalKey and the proposed one in its
                    // argument.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw on null, in line with the key's
                    // IsNullable=false attribute; when that happens the field keeps its previous
                    // value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, once the field holds the new value and both
                    // change reports have been made.
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hook declarations; if no other part of this partial class gives them a body, the
        /// calls to them do nothing.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // The true argument lets null through, so NavigationKey can be cleared to
                    // null.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnNameChanging(value);
                    ReportPropertyChanging("Name");
                    // Name is stored with the nullable flag set to true, so this setter accepts
                    // null and keeps it.
                    _Name = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                    OnNameChanged();
                }
            }
        }
        private global::System.String _Name;
        partial void OnNameChanging(global::System.String value);
        partial void OnNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Value
        {
            get
            {
                return _Value;
            }
            set
            {
                if (_Value != value)
                {
                    OnValueChanging(value);
                    ReportPropertyChanging("Value");
                    // Value is held as a string, so any number or date meant for it has to be
                    // turned into text before assignment.
                    _Value = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Value");
                    OnValueChanged();
                }
            }
        }
        private global::System.String _Value;
        partial void OnValueChanging(global::System.String value);
        partial void OnValueChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 Direction
        {
            get
            {
                return _Direction;
            }
            set
            {
                // Int32 compares by value and has no null case, which is why the one-argument
                // SetValidValue overload with no nullability flag is used below.
                if (_Direction != value)
                {
                    OnDirectionChanging(value);
                    ReportPropertyChanging("Direction");
                    _Direction = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Direction");
                    OnDirectionChanged();
                }
            }
        }
        private global::System.Int32 _Direction;
        partial void OnDirectionChanging(global::System.Int32 value);
        partial void OnDirectionChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureRequest")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequest SPParameterList
        {
            get
            {
                // Returns the Value of the EntityReference for the StoredProcedureRequest role,
                // which is null when no request is related or the reference has not been loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequest>("Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureRequest").Value;
            }
            // Assigning a request sets the reference's Value and so relates this parameter to that
            // request, which puts it on the other end of the same association; assigning null
            // removes the relation.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequest>("Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureRequest").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequest> SPParameterListReference
        {
            get
            {
                // Exposes the EntityReference itself rather than the related object, so callers
                // can reach members such as Load, IsLoaded and EntityKey.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequest>("Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureRequest");
            }
            set
            {
                // A null assignment is ignored and the current reference stays. A non-null one is
                // handed to InitializeRelatedReference, which attaches an existing EntityReference
                // to this entity, as needed when a serializer rebuilds the object.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequest>("Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureRequest", value);
                }
            }
        }

        #endregion
    }
}
