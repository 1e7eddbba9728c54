/*
 * Holds the result of a report-URL lookup as an Entity Framework object-layer entity: a required
 * string key plus optional navigation key, report URL, status, report kind, organisation and
 * organisation-unit strings, and a nullable success flag. The static factory assigns every
 * argument through its setter, so the key's null check and the change notifications run as for
 * later assignments, and the bool argument always becomes a non-null flag. Each setter does
 * nothing for an equal value; otherwise it reports the change as pending, runs
 * StructuralObject.SetValidValue, stores the result and reports the change as done. Attributes
 * mark the type for binary, data-contract and XML serialization, and it has no related entities.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetReportURLOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetReportURLOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetReportURLOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="reportURL">Initial value of the ReportURL property.</param>
        /// <param name="status">Initial value of the Status property.</param>
        /// <param name="reportKind">Initial value of the ReportKind property.</param>
        /// <param name="orgId">Initial value of the OrgId property.</param>
        /// <param name="orgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetReportURLOutput CreateGetReportURLOutput(global::System.String internalKey, global::System.String navigationKey, global::System.String reportURL, global::System.String status, global::System.String reportKind, global::System.String orgId, global::System.String orgUnitId, global::System.Boolean operationResult)
        {
            // The key is set first, so a null internalKey throws before any of the six other
            // values are assigned.
            GetReportURLOutput getReportURLOutput = new GetReportURLOutput();
            getReportURLOutput.InternalKey = internalKey;
            getReportURLOutput.NavigationKey = navigationKey;
            getReportURLOutput.ReportURL = reportURL;
            getReportURLOutput.Status = status;
            getReportURLOutput.ReportKind = reportKind;
            getReportURLOutput.OrgId = orgId;
            getReportURLOutput.OrgUnitId = orgUnitId;
            getReportURLOutput.operationResult = operationResult;
            return getReportURLOutput;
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
                // Null only on an instance made with new and never assigned, because the setter
                // refuses null.
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so an equal key raises no notifications.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null, once the changing
                    // notification has already been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; written only by the setter.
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true accepts null, so the navigation key can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ReportURL
        {
            get
            {
                return _ReportURL;
            }
            set
            {
                // An identical URL string is skipped with no notifications.
                if (_ReportURL != value)
                {
                    this.ReportPropertyChanging("ReportURL");
                    // Passing true accepts null, so a result can carry no URL.
                    _ReportURL = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ReportURL");
                }
            }
        }
        private global::System.String _ReportURL;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Status
        {
            get
            {
                return _Status;
            }
            set
            {
                // Contents comparison: an unchanged status raises nothing.
                if (_Status != value)
                {
                    this.ReportPropertyChanging("Status");
                    // Passing true lets null be stored without an exception.
                    _Status = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Status");
                }
            }
        }
        private global::System.String _Status;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ReportKind
        {
            get
            {
                return _ReportKind;
            }
            set
            {
                // An unchanged report kind is skipped.
                if (_ReportKind != value)
                {
                    this.ReportPropertyChanging("ReportKind");
                    // Passing true accepts null.
                    _ReportKind = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ReportKind");
                }
            }
        }
        private global::System.String _ReportKind;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgId
        {
            get
            {
                return _OrgId;
            }
            set
            {
                // Strings compare by contents, so an equal organisation value raises no
                // notifications.
                if (_OrgId != value)
                {
                    this.ReportPropertyChanging("OrgId");
                    // Passing true accepts null.
                    _OrgId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgId");
                }
            }
        }
        private global::System.String _OrgId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgUnitId
        {
            get
            {
                return _OrgUnitId;
            }
            set
            {
                // An unchanged organisation-unit value is skipped.
                if (_OrgUnitId != value)
                {
                    this.ReportPropertyChanging("OrgUnitId");
                    // Passing true accepts null.
                    _OrgUnitId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgUnitId");
                }
            }
        }
        private global::System.String _OrgUnitId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? operationResult
        {
            get
            {
                // Null only when never assigned on an instance made with new; the factory always
                // supplies true or false.
                return _operationResult;
            }
            set
            {
                // Lifted bool? comparison: null against false is a change, while null against null
                // or true against true raises nothing.
                if (_operationResult != value)
                {
                    // The name string must match the property name exactly, lower-case first
                    // letter included, for the notifications to refer to this property.
                    this.ReportPropertyChanging("operationResult");
                    // SetValidValue returns a value-type argument unchanged, so null, true and
                    // false are all stored.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Boolean? _operationResult;

        #endregion
    }
}
