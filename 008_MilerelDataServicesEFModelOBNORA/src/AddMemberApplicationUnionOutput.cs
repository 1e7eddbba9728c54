/*
 * Defines an Entity Framework entity that returns an operation's outcome: a required string key,
 * an optional navigation key and two nullable Boolean flags. Objects are built by the static
 * factory, which sends each value through its property setter, so a new object goes through the
 * same validation and change reports as a later assignment. Each setter skips identical values;
 * otherwise it calls the Changing hook, reports the pending change, stores the validated value,
 * reports the completed change and calls the Changed hook.
 */
using System;using System.Collections.Generic;using System.ComponentModel;using System.Data.Objects.DataClasses;using System.Linq;using System.Runtime.Serialization;using System.Xml.Serialization;using Milerel.DataServices.Common.Interfaces;namespace Milerel.DataServices.EF.Model.OBNORA.DataModel{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddMemberApplicationUnionOutput")]
    public partial class AddMemberApplicationUnionOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AddMemberApplicationUnionOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static AddMemberApplicationUnionOutput CreateAddMemberApplicationUnionOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
        {
            // Every field of the fresh object is null, so the first assignment of any non-null
            // value counts as a change.
            AddMemberApplicationUnionOutput addMemberApplicationUnionOutput = new AddMemberApplicationUnionOutput();
            addMemberApplicationUnionOutput.InternalKey = InternalKey;
            addMemberApplicationUnionOutput.NavigationKey = NavigationKey;
            // The plain Boolean becomes a nullable Boolean that holds a value, so both flags leave
            // the factory as true or false, never null.
            addMemberApplicationUnionOutput.Success = Success;
            addMemberApplicationUnionOutput.operationResult = operationResult;
            return addMemberApplicationUnionOutput;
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
                // Equal strings skip the whole body. A null key passed to the factory matches the
                // null field, so the non-nullable check below is never reached.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    // The pending-change report has to come before the field is written, and the
                    // completed-change report after it, so change tracking gets them in order.
                    ReportPropertyChanging("InternalKey");
                    // False makes SetValidValue reject null by throwing; otherwise the value is
                    // returned and stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Optional partial hooks. With no implementation the calls do nothing; if implemented,
        /// they run before and after the reported change.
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
                    // True accepts null, in line with IsNullable=true on the attribute.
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
                // Lifted comparison: null to true is a change, and true to true is not; a change
                // from true to null is also detected and reported.
                if (_Success != value)
                {
                    OnSuccessChanging(value);
                    ReportPropertyChanging("Success");
                    // The nullable overload has no null check and returns the value as given.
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
        /// <summary>
        /// Backing field for operationResult; the setter is the only code here that writes it,
        /// which keeps the hooks and change reports in step.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
    }

    #endregion

    
}
