/*
 * Represents one name-and-value pair of a directory detail request, with its owning
 * GetMemberDirectoryDetailInput reachable through Params. The four strings pass through setters
 * that skip equal values, report the change around the write and call optional partial hooks.
 * Params and ParamsReference are two views of the single end that
 * GetMemberDirectoryDetailInput.Params sees as a collection. Params gives the owner object;
 * ParamsReference gives the EntityReference wrapper. The owner is left out of XML output, so
 * XmlSerializer writing an input with its params does not follow the link back to the input.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectoryDetailParam")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class GetMemberDirectoryDetailParam : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberDirectoryDetailParam object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="paramName">Initial value of the ParamName property.</param>
        /// <param name="paramValue">Initial value of the ParamValue property.</param>
        public static GetMemberDirectoryDetailParam CreateGetMemberDirectoryDetailParam(global::System.String internalKey, global::System.String navigationKey, global::System.String paramName, global::System.String paramValue)
        {
            // ParamName and ParamValue are nullable in the model, so a param can be built with
            // either one missing. Only the key is subject to the null rule, and that rule is
            // skipped when null is passed to this fresh object.
            GetMemberDirectoryDetailParam getMemberDirectoryDetailParam = new GetMemberDirectoryDetailParam();
            getMemberDirectoryDetailParam.InternalKey = internalKey;
            getMemberDirectoryDetailParam.NavigationKey = navigationKey;
            getMemberDirectoryDetailParam.ParamName = paramName;
            getMemberDirectoryDetailParam.ParamValue = paramValue;
            return getMemberDirectoryDetailParam;
        }
        #endregion
        #region Simple Properties
        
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // false forbids null for the key; on null, SetValidValue throws after the
                    // Changing report, before the field is written.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ParamName
        {
            get
            {
                return _ParamName;
            }
            set
            {
                // Only this object's current name is compared. Two params with the same name are
                // neither merged nor rejected here, because no uniqueness check exists in this
                // type.
                if (_ParamName != value)
                {
                    OnParamNameChanging(value);
                    ReportPropertyChanging("ParamName");
                    // true lets ParamName be null. No length or format check is applied, so an
                    // empty string is stored like any other value.
                    _ParamName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParamName");
                    OnParamNameChanged();
                }
            }
        }
        private global::System.String _ParamName;
        partial void OnParamNameChanging(global::System.String value);
        partial void OnParamNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ParamValue
        {
            get
            {
                return _ParamValue;
            }
            set
            {
                if (_ParamValue != value)
                {
                    OnParamValueChanging(value);
                    ReportPropertyChanging("ParamValue");
                    // ParamValue follows the same null rule as ParamName and stays text whatever
                    // it represents; no conversion happens in this setter.
                    _ParamValue = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParamValue");
                    OnParamValueChanged();
                }
            }
        }
        private global::System.String _ParamValue;
        partial void OnParamValueChanging(global::System.String value);
        partial void OnParamValueChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnore,
         global::System.Runtime.Serialization.DataMemberAttribute(), 
         global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailInput")]
        public GetMemberDirectoryDetailInput Params
        {
            get
            {
                // Reads the owner from the EntityReference. Value is null until a
                // GetMemberDirectoryDetailInput is related, either by assigning it here or by
                // adding this param to that input's Params collection.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailInput").Value;
            }
            // Assigning Value puts this param under the given input, and assigning null removes
            // the link. Unlike ParamsReference, this setter passes null through.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(),
         global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMemberDirectoryDetailInput> ParamsReference
        {
            get
            {
                // Returns the reference wrapper itself, which exposes the load and attach
                // operations that Params hides. Browsable(false) keeps it out of design-time
                // property grids.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailInput");
            }
            set
            {
                // Null is ignored. A non-null reference, such as one supplied during
                // deserialization of this DataMember, is attached with InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryDetailInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailInputParamsToGetMemberDirectoryDetailParam", "GetMemberDirectoryDetailInput", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}

#pragma warning restore 1591
