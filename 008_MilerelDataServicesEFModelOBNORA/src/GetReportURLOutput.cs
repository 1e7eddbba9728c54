/*
 * Represents the result of a report URL lookup as an Entity Framework entity keyed by InternalKey:
 * the URL, a status, a report kind, organisation and organisation-unit identifiers, and a nullable
 * success flag. Every property uses one setter pattern. It compares with the stored value and,
 * only on a difference, raises the inherited changing notification, stores what
 * StructuralObject.SetValidValue returns and raises the changed notification. All strings except
 * the key accept null. The factory sets all eight properties through those setters, key first.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Imports
    
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetReportURLOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetReportURLOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetReportURLOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ReportURL">Initial value of the ReportURL property.</param>
        /// <param name="Status">Initial value of the Status property.</param>
        /// <param name="ReportKind">Initial value of the ReportKind property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetReportURLOutput CreateGetReportURLOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ReportURL, global::System.String Status, global::System.String ReportKind, global::System.String OrgId, global::System.String OrgUnitId, global::System.Boolean operationResult)
        {
            // On a new instance every string and the flag are null, so each non-null argument
            // below differs from the stored value and raises a notification pair.
            GetReportURLOutput getReportURLOutput = new GetReportURLOutput();
            // A null key throws from SetValidValue here, so none of the report fields are written
            // and nothing is returned.
            getReportURLOutput.InternalKey = InternalKey;
            getReportURLOutput.NavigationKey = NavigationKey;
            getReportURLOutput.ReportURL = ReportURL;
            getReportURLOutput.Status = Status;
            getReportURLOutput.ReportKind = ReportKind;
            getReportURLOutput.OrgId = OrgId;
            getReportURLOutput.OrgUnitId = OrgUnitId;
            // The Boolean argument converts to Nullable<bool>, so a factory-built result always
            // holds true or false; a null flag arises only from a direct property set.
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
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so setting the same key text twice raises
                // notifications only the first time.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False as the nullability flag makes null an exception rather than a stored
                    // value, so the key cannot be cleared.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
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
        public global::System.String ReportURL
        {
            get
            {
                return _ReportURL;
            }
            set
            {
                // A URL that differs only in letter case, such as ".../Report" versus
                // ".../report", is unequal under this comparison and is reported as a change.
                if (_ReportURL != value)
                {
                    ReportPropertyChanging("ReportURL");
                    // The true flag stores null as given, so a missing URL is kept as null rather
                    // than an empty string.
                    _ReportURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReportURL");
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
                // Status is free text, and the setter applies no list of allowed values, so any
                // string, or null, is stored.
                if (_Status != value)
                {
                    ReportPropertyChanging("Status");
                    _Status = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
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
                // ReportKind follows the same rule: only a different string, compared by contents,
                // reaches the notifications and the store.
                if (_ReportKind != value)
                {
                    ReportPropertyChanging("ReportKind");
                    _ReportKind = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReportKind");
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
                if (_OrgId != value)
                {
                    // OrgId is stored as a string, so "007" and "7" are distinct values and
                    // changing between them is reported.
                    ReportPropertyChanging("OrgId");
                    _OrgId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgId");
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
                if (_OrgUnitId != value)
                {
                    // Like OrgId, OrgUnitId accepts null and is reported only when its text
                    // actually changes.
                    ReportPropertyChanging("OrgUnitId");
                    _OrgUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitId");
                }
            }
        }
        private global::System.String _OrgUnitId;
        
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
                // The lifted comparison treats null as different from both true and false, so a
                // flag moving from null to false is reported.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // SetValidValue returns the nullable flag unchanged.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion
    }
}

#pragma warning restore 1591
