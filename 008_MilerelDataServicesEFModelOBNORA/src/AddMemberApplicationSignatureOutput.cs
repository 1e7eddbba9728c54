/*
 * Defines an Entity Framework entity that holds an operation's result: a required string key, an
 * optional navigation key and two nullable flags. The static factory builds an object by assigning
 * each value through the public setters rather than the fields, so creation passes through the
 * same checks and change reports as any later edit. Each setter does nothing when the new value
 * equals the stored one; otherwise it calls a partial hook, reports the pending change, validates
 * and stores the value, reports the completed change and calls a second hook.
 */
using System;using System.Collections.Generic;using System.ComponentModel;using System.Data.Objects.DataClasses;using System.Linq;using System.Runtime.Serialization;using System.Xml.Serialization;using Milerel.DataServices.Common.Interfaces;namespace Milerel.DataServices.EF.Model.OBNORA.DataModel{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddMemberApplicationSignatureOutput")]
    public partial class AddMemberApplicationSignatureOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AddMemberApplicationSignatureOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static AddMemberApplicationSignatureOutput CreateAddMemberApplicationSignatureOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
        {
            // The new object starts with every backing field at its default, null, and each setter
            // below compares against that.
            AddMemberApplicationSignatureOutput addMemberApplicationSignatureOutput = new AddMemberApplicationSignatureOutput();
            addMemberApplicationSignatureOutput.InternalKey = InternalKey;
            addMemberApplicationSignatureOutput.NavigationKey = NavigationKey;
            // The Boolean argument converts implicitly to the nullable property type, so an object
            // made here always has Success and operationResult set to true or false, never null.
            addMemberApplicationSignatureOutput.Success = Success;
            addMemberApplicationSignatureOutput.operationResult = operationResult;
            return addMemberApplicationSignatureOutput;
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
                // String != compares contents, so assigning an equal string fires no hooks or
                // reports. Since the field starts null, passing null to the factory skips this
                // body and the check inside it, and the key stays null.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    // The Changing report must come before the field is written and the Changed
                    // report after it, so change tracking sees the old value and then the new one.
                    ReportPropertyChanging("InternalKey");
                    // False marks the key as non-nullable: SetValidValue throws if null gets here,
                    // and otherwise returns the value to store.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// If no other part of the partial class implements these hooks, the calls do nothing; an
        /// implementation of the Changing hook sees the incoming value while the field still holds
        /// the old one.
        /// </summary>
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
                    // True lets null through, which matches IsNullable=true on the attribute.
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
        public Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // Comparison of nullable bools is lifted: null != false is true, so going from
                // null to false counts as a change, while false to false does not.
                if (_Success != value)
                {
                    OnSuccessChanging(value);
                    ReportPropertyChanging("Success");
                    // This overload for nullable values has no nullability flag and returns the
                    // value unchanged for storing.
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                    OnSuccessChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _Success;
        partial void OnSuccessChanging(Nullable<global::System.Boolean> value);
        partial void OnSuccessChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
    }

    #endregion

    
}
