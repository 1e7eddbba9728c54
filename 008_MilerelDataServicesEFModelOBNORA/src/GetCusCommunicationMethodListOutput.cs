/*
 * Holds the result of a customer communication-method list lookup: a key pair, a nullable success
 * flag and a related collection of CusCommunicationMethodInfo entities. The factory fills the
 * scalar properties through their setters. The collection is never held in a field of this class;
 * it is fetched from, or handed to, the Entity Framework relationship manager under one
 * relationship name and target role. The XML attributes on the collection shape how XmlSerializer
 * writes it, and the data-contract attributes cover the data-contract serializer.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCusCommunicationMethodListOutput")]
    public class GetCusCommunicationMethodListOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCusCommunicationMethodListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCusCommunicationMethodListOutput CreateGetCusCommunicationMethodListOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            GetCusCommunicationMethodListOutput getCusCommunicationMethodListOutput = new GetCusCommunicationMethodListOutput();
            getCusCommunicationMethodListOutput.InternalKey = InternalKey;
            getCusCommunicationMethodListOutput.NavigationKey = NavigationKey;
            // The Boolean argument converts implicitly to Nullable<Boolean>, so an output built
            // here always has a non-null operationResult, and only a later assignment of null
            // clears it.
            getCusCommunicationMethodListOutput.operationResult = operationResult;
            return getCusCommunicationMethodListOutput;
        }
        #endregion
        #region Primitive Properties
        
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
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted != on Nullable<Boolean> treats null and null as equal but null and
                // false as different, so going from null to false reports a change and stores
                // false.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// XmlSerializer writes this collection as a CommunicationMethodList element holding
        /// CusCommunicationMethodInfo elements, while SoapIgnore leaves it out of SOAP-encoded XML.
        /// </summary>
        [XmlArrayItem("CusCommunicationMethodInfo", Type=typeof(CusCommunicationMethodInfo))]
        [SoapIgnore]
        [XmlArray("CommunicationMethodList")]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "CusCommunicationMethodInfo")]
        public EntityCollection<CusCommunicationMethodInfo> CommunicationMethodList
        {
            get
            {
                // The relationship name is the attribute's namespace joined by a dot to its
                // relationship name, and the role is the attribute's last argument. Both strings
                // must stay in step with the EdmRelationshipNavigationProperty attribute for the
                // lookup to resolve.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusCommunicationMethodInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "CusCommunicationMethodInfo");
            }
            set
            {
                // A null assignment is ignored and leaves the current related collection in place,
                // so emptying the list has to go through the collection itself rather than through
                // setting the property to null.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusCommunicationMethodInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCommunicationMethodListOutputCommunicationMethodListToCusCommunicationMethodInfo", "CusCommunicationMethodInfo", value);
                }
            }
        }

        #endregion

    }
}
