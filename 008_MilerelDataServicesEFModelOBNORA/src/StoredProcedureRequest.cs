/*
 * Defines an entity with a required string key, an optional second key, a procedure name, a
 * required flag and an optional flag, and it owns a collection of StoredProcedureParameter
 * entities. Scalar setters follow one pattern: an inequality guard, a Changing hook, a change
 * report, a store through SetValidValue, a changed report and a Changed hook. SPParameterList is
 * the many side of StoredProcedureRequestSPParameterListToStoredProcedureParameter. The
 * parameter's SPParameterList reference is the other end of the same association, so adding a
 * parameter here or setting the request there records the same link.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Generated Data Model representing an entity of type 'StoredProcedureRequest'
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="StoredProcedureRequest")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class StoredProcedureRequest : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new StoredProcedureRequest object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="StoredProcedureName">Initial value of the StoredProcedureName property.</param>
        /// <param name="IsUserDefinedFunction">Initial value of the IsUserDefinedFunction property.</param>
        /// <param name="IsUDFScalar">Initial value of the IsUDFScalar property.</param>
        public static StoredProcedureRequest CreateStoredProcedureRequest(global::System.String InternalKey, global::System.String NavigationKey, global::System.String StoredProcedureName, global::System.Boolean IsUserDefinedFunction, global::System.Boolean IsUDFScalar)
        {
            // Fields start as null strings, false for IsUserDefinedFunction and null for
            // IsUDFScalar; each assignment below goes through the setters so hooks and checks
            // apply.
            StoredProcedureRequest storedProcedureRequest = new StoredProcedureRequest();
            storedProcedureRequest.InternalKey = InternalKey;
            storedProcedureRequest.NavigationKey = NavigationKey;
            storedProcedureRequest.StoredProcedureName = StoredProcedureName;
            // Passing false equals the default field and the setter skips; passing true runs the
            // hooks and change reports.
            storedProcedureRequest.IsUserDefinedFunction = IsUserDefinedFunction;
            // The Boolean argument becomes a Nullable<Boolean>, and because the field starts null,
            // both true and false differ from it, so this assignment always runs the full setter.
            storedProcedureRequest.IsUDFScalar = IsUDFScalar;
            return storedProcedureRequest;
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
                // Only a difference in text triggers the update; reassigning the same key is
                // silent.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue raises an error for a null key and the field is
                    // left as it was.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Optional extension points, as in the other setters here; without a body elsewhere in the
        /// partial class the calls are empty.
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
                    // The true flag lets NavigationKey be set to null.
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
        public global::System.String StoredProcedureName
        {
            get
            {
                return _StoredProcedureName;
            }
            set
            {
                if (_StoredProcedureName != value)
                {
                    OnStoredProcedureNameChanging(value);
                    ReportPropertyChanging("StoredProcedureName");
                    // The nullable flag is true, so StoredProcedureName can be set to null through
                    // this setter.
                    _StoredProcedureName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StoredProcedureName");
                    OnStoredProcedureNameChanged();
                }
            }
        }
        private global::System.String _StoredProcedureName;
        partial void OnStoredProcedureNameChanging(global::System.String value);
        partial void OnStoredProcedureNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean IsUserDefinedFunction
        {
            get
            {
                return _IsUserDefinedFunction;
            }
            set
            {
                // Both sides are plain Boolean, so the guard has only two outcomes and no null
                // case.
                if (_IsUserDefinedFunction != value)
                {
                    OnIsUserDefinedFunctionChanging(value);
                    ReportPropertyChanging("IsUserDefinedFunction");
                    _IsUserDefinedFunction = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUserDefinedFunction");
                    OnIsUserDefinedFunctionChanged();
                }
            }
        }
        private global::System.Boolean _IsUserDefinedFunction;
        partial void OnIsUserDefinedFunctionChanging(global::System.Boolean value);
        partial void OnIsUserDefinedFunctionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsUDFScalar
        {
            get
            {
                return _IsUDFScalar;
            }
            set
            {
                // != on Nullable<Boolean> is lifted. Null against false counts as different, so
                // moving between null and false fires notifications, while null against null does
                // not.
                if (_IsUDFScalar != value)
                {
                    OnIsUDFScalarChanging(value);
                    ReportPropertyChanging("IsUDFScalar");
                    // The nullable overload of SetValidValue is used, and null stays a permitted
                    // stored value.
                    _IsUDFScalar = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUDFScalar");
                    OnIsUDFScalarChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsUDFScalar;
        partial void OnIsUDFScalarChanging(Nullable<global::System.Boolean> value);
        partial void OnIsUDFScalarChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureParameter")]
        [global::System.Xml.Serialization.XmlArrayAttribute("SPParameterList")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="StoredProcedureParameter", Type=typeof(StoredProcedureParameter))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureParameter> SPParameterList
        {
            // XML serialization writes this collection as an SPParameterList element holding
            // StoredProcedureParameter items. The parameter side's back-reference is marked
            // XmlIgnore, so the XML output does not lead back to the request.
            get
            {
                // Returns the live EntityCollection held by the RelationshipManager rather than a
                // copy, so Add and Remove on it change the relationship directly; its contents
                // depend on what has been loaded or attached.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureParameter>("Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureParameter");
            }
            set
            {
                // A null value is ignored and the existing collection stays. A non-null collection
                // goes to InitializeRelatedCollection to be attached to this entity, as a
                // serializer does when it rebuilds the object graph.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureParameter>("Milerel.DataServices.EF.Model.OBNORA.DataModel.StoredProcedureRequestSPParameterListToStoredProcedureParameter", "StoredProcedureParameter", value);
                }
            }
        }

        #endregion
    }
}
