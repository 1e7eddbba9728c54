/*
 * Holds the result of a customer save as an Entity Framework entity: identifiers of the saved
 * customer, a warning text, flags about duplicates and an existing registration, and an overall
 * result flag. Each property setter skips equal values. Otherwise it runs a partial Changing hook,
 * reports the change to the base type's tracking, stores the value through
 * StructuralObject.SetValidValue, reports completion and runs a partial Changed hook. The factory
 * fills every property through those setters, so it raises the same notifications and rejects a
 * null InternalKey. It has only scalar properties and no related collections.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SaveCustomerOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class SaveCustomerOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new SaveCustomerOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="WarningMessage">Initial value of the WarningMessage property.</param>
        /// <param name="AlreadyRegisteredWithDifferentEmail">Initial value of the AlreadyRegisteredWithDifferentEmail property.</param>
        /// <param name="ExistingCustomerEmail">Initial value of the ExistingCustomerEmail property.</param>
        /// <param name="ShowDuplicateMessage">Initial value of the ShowDuplicateMessage property.</param>
        /// <param name="ShowDuplicateMessageToContinue">Initial value of the ShowDuplicateMessageToContinue property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static SaveCustomerOutput CreateSaveCustomerOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String WarningMessage, global::System.Boolean AlreadyRegisteredWithDifferentEmail, global::System.String ExistingCustomerEmail, global::System.Boolean ShowDuplicateMessage, global::System.Boolean ShowDuplicateMessageToContinue, global::System.Boolean operationResult)
        {
            // Boolean and Int32 parameters are widened to the nullable properties, so an object
            // from the factory has every flag and SubCustomerId set. For example, operationResult
            // false is stored as false, not null. A null InternalKey throws inside its setter and
            // no object is returned.
            SaveCustomerOutput saveCustomerOutput = new SaveCustomerOutput();
            saveCustomerOutput.InternalKey = InternalKey;
            saveCustomerOutput.NavigationKey = NavigationKey;
            saveCustomerOutput.MasterCustomerId = MasterCustomerId;
            saveCustomerOutput.SubCustomerId = SubCustomerId;
            saveCustomerOutput.WarningMessage = WarningMessage;
            saveCustomerOutput.AlreadyRegisteredWithDifferentEmail = AlreadyRegisteredWithDifferentEmail;
            saveCustomerOutput.ExistingCustomerEmail = ExistingCustomerEmail;
            saveCustomerOutput.ShowDuplicateMessage = ShowDuplicateMessage;
            saveCustomerOutput.ShowDuplicateMessageToContinue = ShowDuplicateMessageToContinue;
            saveCustomerOutput.operationResult = operationResult;

            return saveCustomerOutput;
        }
        #endregion
        
        /// <summary>
        /// Backing field for the entity key; the setter never stores null in it.
        /// </summary>
        private string _InternalKey;
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the entity key, and IsNullable=false matches
        /// the false flag passed to SetValidValue below.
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
                // String != compares by value, so an equal string leaves the field and all
                // notifications untouched.
                if (_InternalKey != value)
                {
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws for null after
                    // ReportPropertyChanging has run, leaving the previous key in the field.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        /// <summary>
        /// These partial declarations compile away unless another part of the class implements
        /// them; the lowercase "internal" in the name must be matched exactly.
        /// </summary>
        partial void OninternalKeyChanging(string value);
        partial void OninternalKeyChanged();
        
        #endregion

        private string _NavigationKey;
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so NavigationKey and the string properties
                    // after it can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
        
        #endregion

        private string _MasterCustomerId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Null is allowed; replacing "" with null counts as a change and raises both
                    // reports.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnMasterCustomerIdChanging(string value);
        partial void OnMasterCustomerIdChanged();
        
        #endregion

        private Nullable<global::System.Int32> _SubCustomerId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted != treats null and 0 as different values, so assigning 0 over null raises
                // both reports.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The value-type overload of SetValidValue takes no nullability flag, so null
                    // is stored as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
        
        #endregion

        private string _WarningMessage;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string WarningMessage
        {
            get
            {
                return _WarningMessage;
            }
            set
            {
                if (_WarningMessage != value)
                {
                    OnWarningMessageChanging(value);
                    ReportPropertyChanging("WarningMessage");
                    // The warning text may be null or empty, and the setter treats the two as
                    // distinct values.
                    _WarningMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WarningMessage");
                    OnWarningMessageChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnWarningMessageChanging(string value);
        partial void OnWarningMessageChanged();
        
        #endregion

        private Nullable<global::System.Boolean> _AlreadyRegisteredWithDifferentEmail;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AlreadyRegisteredWithDifferentEmail
        {
            get
            {
                return _AlreadyRegisteredWithDifferentEmail;
            }
            set
            {
                // Null, false and true are three distinct states; moving from null to false raises
                // both reports.
                if (_AlreadyRegisteredWithDifferentEmail != value)
                {
                    OnAlreadyRegisteredWithDifferentEmailChanging(value);
                    ReportPropertyChanging("AlreadyRegisteredWithDifferentEmail");
                    _AlreadyRegisteredWithDifferentEmail = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AlreadyRegisteredWithDifferentEmail");
                    OnAlreadyRegisteredWithDifferentEmailChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnAlreadyRegisteredWithDifferentEmailChanging(Nullable<global::System.Boolean> value);
        partial void OnAlreadyRegisteredWithDifferentEmailChanged();
        
        #endregion

        private string _ExistingCustomerEmail;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ExistingCustomerEmail
        {
            get
            {
                return _ExistingCustomerEmail;
            }
            set
            {
                if (_ExistingCustomerEmail != value)
                {
                    OnExistingCustomerEmailChanging(value);
                    ReportPropertyChanging("ExistingCustomerEmail");
                    // Nullable string like the others; no format is checked by this setter.
                    _ExistingCustomerEmail = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExistingCustomerEmail");
                    OnExistingCustomerEmailChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnExistingCustomerEmailChanging(string value);
        partial void OnExistingCustomerEmailChanged();
        
        #endregion

        private Nullable<global::System.Boolean> _ShowDuplicateMessage;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ShowDuplicateMessage
        {
            get
            {
                return _ShowDuplicateMessage;
            }
            set
            {
                // Same three-state flag pattern; the factory sets it to true or false, and only a
                // later assignment can make it null.
                if (_ShowDuplicateMessage != value)
                {
                    OnShowDuplicateMessageChanging(value);
                    ReportPropertyChanging("ShowDuplicateMessage");
                    _ShowDuplicateMessage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShowDuplicateMessage");
                    OnShowDuplicateMessageChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnShowDuplicateMessageChanging(Nullable<global::System.Boolean> value);
        partial void OnShowDuplicateMessageChanged();
        
        #endregion

        private Nullable<global::System.Boolean> _ShowDuplicateMessageToContinue;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ShowDuplicateMessageToContinue
        {
            get
            {
                return _ShowDuplicateMessageToContinue;
            }
            set
            {
                // Independent of ShowDuplicateMessage; no code in this class keeps the two flags
                // consistent.
                if (_ShowDuplicateMessageToContinue != value)
                {
                    OnShowDuplicateMessageToContinueChanging(value);
                    ReportPropertyChanging("ShowDuplicateMessageToContinue");
                    _ShowDuplicateMessageToContinue = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShowDuplicateMessageToContinue");
                    OnShowDuplicateMessageToContinueChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnShowDuplicateMessageToContinueChanging(Nullable<global::System.Boolean> value);
        partial void OnShowDuplicateMessageToContinueChanged();
        
        #endregion

        /// <summary>
        /// The lowercase name is used as is; DataMember without a Name serializes the member as
        /// "operationResult".
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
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
                // A repeat assignment of the same result, such as true over true, is skipped
                // without notifications.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stored through the value-type overload, so null is accepted and leaves the
                    // result unset.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        #region Partial Method Handlers
    
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        
        #endregion

    }
}
