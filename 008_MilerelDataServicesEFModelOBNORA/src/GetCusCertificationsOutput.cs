/*
 * Result entity for a certification listing. It holds a non-null string key, an optional
 * navigation key, a nullable success flag, and a Certifications collection of
 * CrtCusCertificationInfo entities held by the relationship manager. Scalar setters compare, call
 * the partial Changing hook, report the change around the validated store, and call the Changed
 * hook. In XML the collection is written as a Certifications element with one
 * CrtCusCertificationInfo element per item. The factory sets only the scalars, so the collection
 * starts empty.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCusCertificationsOutput")]
    public partial class GetCusCertificationsOutput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new GetCusCertificationsOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCusCertificationsOutput CreateGetCusCertificationsOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean operationResult)
        {
            // Created with null fields; the factory then assigns the three scalars.
            GetCusCertificationsOutput getCusCertificationsOutput = new GetCusCertificationsOutput();
            getCusCertificationsOutput.InternalKey = internalKey;
            getCusCertificationsOutput.NavigationKey = navigationKey;
            // The Boolean argument widens to Nullable<Boolean>, so a factory-made result is always
            // true or false. Passing false is reported as a change from the initial null.
            getCusCertificationsOutput.operationResult = operationResult;
            return getCusCertificationsOutput;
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
                // Assigning an equal key returns without hooks or notifications.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false argument forbids a null key; the store throws instead.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The navigation key may be null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // This check treats null, true and false as distinct values.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Null until assigned on an instance made with new.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [XmlArray("Certifications")]
        [XmlArrayItem(ElementName ="CrtCusCertificationInfo", Type = typeof(CrtCusCertificationInfo))]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "CrtCusCertificationInfo")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusCertificationInfo> Certifications
        {
            get
            {
                // Fetched from the relationship manager by name on every get. The name must equal
                // the relationship attribute's namespace and name joined with a dot. The live
                // collection is returned, so adding to it creates the link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "CrtCusCertificationInfo");
            }
            set
            {
                // Null is ignored. A non-null collection is installed, which lets a deserializer
                // attach the list it read.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusCertificationInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "CrtCusCertificationInfo", value);
                }
            }
        }

        #endregion

    }
}
