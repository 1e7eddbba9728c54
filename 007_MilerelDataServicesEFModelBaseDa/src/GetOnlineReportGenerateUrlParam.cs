// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using Milerel.DataServices.Common.Interfaces;
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetOnlineReportGenerateUrlParam")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetOnlineReportGenerateUrlParam : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetOnlineReportGenerateUrlParam object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ParamKey">Initial value of the ParamKey property.</param>
        /// <param name="ParamValue">Initial value of the ParamValue property.</param>
        public static GetOnlineReportGenerateUrlParam CreateGetOnlineReportGenerateUrlParam(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ParamKey, global::System.String ParamValue)
        {
            // Builds the entity by assigning each argument through its public setter instead of
            // the backing field, so every value goes through the same equality check, validation
            // and change reports as a later edit. A null InternalKey does not throw here: the new
            // object's _InternalKey is already null, so the setter's inequality test is false and
            // SetValidValue is never reached.
            GetOnlineReportGenerateUrlParam getOnlineReportGenerateUrlParam = new GetOnlineReportGenerateUrlParam();
            getOnlineReportGenerateUrlParam.InternalKey = InternalKey;
            getOnlineReportGenerateUrlParam.NavigationKey = NavigationKey;
            getOnlineReportGenerateUrlParam.ParamKey = ParamKey;
            getOnlineReportGenerateUrlParam.ParamValue = ParamValue;
            return getOnlineReportGenerateUrlParam;
        }

        #endregion
        #region Primitive Properties
    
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
                // String != compares contents. Assigning an equal string, such as "A1" over "A1",
                // skips both report calls and the assignment.
                if (_InternalKey != value)
                {
                    // The Changing report must run before the field is overwritten and the Changed
                    // report after it, so anything listening sees the old value first and then the
                    // new one. Reordering these three lines breaks that pairing.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable. SetValidValue then throws a
                    // ConstraintException when null replaces a non-null key, the assignment does
                    // not happen, and the field keeps its old text.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// DataMember sits on the property, not on this field. The data contract serializer
        /// therefore fills the key through the setter, so deserialized values also pass the change
        /// check and the reports.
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
                    // Passing true allows null. Clearing NavigationKey from "N1" to null passes
                    // validation, reports the change and stores null.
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
        public global::System.String ParamKey
        {
            get
            {
                return _ParamKey;
            }
            set
            {
                if (_ParamKey != value)
                {
                    ReportPropertyChanging("ParamKey");
                    _ParamKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParamKey");
                }
            }
        }
        private global::System.String _ParamKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ParamValue");
                    // ParamKey and ParamValue use the same nullable pattern and are set
                    // independently. A pair can therefore hold ParamKey "x" with a null
                    // ParamValue, and this class raises no error.
                    _ParamValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParamValue");
                }
            }
        }
        private global::System.String _ParamValue;
    
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlInput")]
        public GetOnlineReportGenerateUrlInput Params
        {
            get
            {
                // Looks up the reference by the full relationship name plus the target role. Both
                // strings must match the namespace and relationship name in the attribute above
                // for the lookup to resolve. Value is the linked GetOnlineReportGenerateUrlInput,
                // or null when none is linked.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetOnlineReportGenerateUrlInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlInput").Value;
            }
            // Assigning through Value links this parameter to an input object. Assigning null
            // removes the link; it does not delete either entity.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetOnlineReportGenerateUrlInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetOnlineReportGenerateUrlInput> ParamsReference
        {
            get
            {
                // Returns the EntityReference itself rather than its target. This gives callers
                // the loading and state members that the Params shortcut does not expose.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetOnlineReportGenerateUrlInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlInput");
            }
            set
            {
                // A null assignment is ignored and the existing reference stays in place. Only a
                // non-null reference is handed to InitializeRelatedReference, for example when the
                // data contract serializer sets this DataMember during deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetOnlineReportGenerateUrlInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlInput", value);
                }
            }
        }

        #endregion
    }
}
