/*
 * Defines an Entity Framework entity that holds seven strings as input: a required key, plus an
 * optional navigation key, customer id, union name, local, city and state. The static factory
 * takes all seven and assigns them one at a time through the public setters, so each goes through
 * the same equality check, validation, hooks and change reports as a later assignment would. Every
 * setter keeps the same order: compare with the stored value, call the Changing hook, report the
 * pending change, validate and store, report the completed change, then call the Changed hook.
 * Only InternalKey is validated as non-nullable; the other six accept null.
 */
using System;using System.Collections.Generic;using System.ComponentModel;using System.Data.Objects.DataClasses;using System.Linq;using System.Runtime.Serialization;using System.Xml.Serialization;using Milerel.DataServices.Common.Interfaces;namespace Milerel.DataServices.EF.Model.OBNORA.DataModel{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddMemberApplicationUnionInput")]
    public partial class AddMemberApplicationUnionInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AddMemberApplicationUnionInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CustomerId">Initial value of the CustomerId property.</param>
        /// <param name="UnionName">Initial value of the UnionName property.</param>
        /// <param name="Local">Initial value of the Local property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="State">Initial value of the State property.</param>
        public static AddMemberApplicationUnionInput CreateAddMemberApplicationUnionInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerId, global::System.String UnionName, global::System.String Local, global::System.String City, global::System.String State)
        {
            // All backing fields start null, so any argument passed as null below matches the
            // stored value and its setter does nothing.
            AddMemberApplicationUnionInput addMemberApplicationUnionInput = new AddMemberApplicationUnionInput();
            // Because _InternalKey starts null, a null key passed here fails the inequality test
            // and never reaches the non-nullable check, so the object comes back with a null key
            // and no exception.
            addMemberApplicationUnionInput.InternalKey = InternalKey;
            addMemberApplicationUnionInput.NavigationKey = NavigationKey;
            addMemberApplicationUnionInput.CustomerId = CustomerId;
            addMemberApplicationUnionInput.UnionName = UnionName;
            addMemberApplicationUnionInput.Local = Local;
            addMemberApplicationUnionInput.City = City;
            addMemberApplicationUnionInput.State = State;
            return addMemberApplicationUnionInput;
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
                // String != compares by content: setting "Ohio" over an equal "Ohio" string skips
                // both hooks and both reports.
                if (_InternalKey != value)
                {
                    // The hook runs before anything is reported or stored, so an implementation
                    // can read the old value from the property and the new one from its argument.
                    OnInternalKeyChanging(value);
                    // The pending-change report must come before the write, and the
                    // completed-change report must come after it.
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws on null; any other string is returned as-is
                    // and stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after the change has been reported, so an
                    // implementation sees the stored new value.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the key. Writing it directly would bypass the setter, so hooks,
        /// validation and change reports would not run.
        /// </summary>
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
                    // True allows null, which matches IsNullable=true on the attribute, so
                    // clearing the navigation key is accepted.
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
        public global::System.String CustomerId
        {
            get
            {
                return _CustomerId;
            }
            set
            {
                if (_CustomerId != value)
                {
                    OnCustomerIdChanging(value);
                    ReportPropertyChanging("CustomerId");
                    // Null is allowed here, so an optional value can be cleared by assigning null,
                    // and the change is reported like any other edit.
                    _CustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerId");
                    OnCustomerIdChanged();
                }
            }
        }
        private global::System.String _CustomerId;
        partial void OnCustomerIdChanging(global::System.String value);
        partial void OnCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String UnionName
        {
            get
            {
                return _UnionName;
            }
            set
            {
                if (_UnionName != value)
                {
                    OnUnionNameChanging(value);
                    ReportPropertyChanging("UnionName");
                    // This setter follows the same order as the others; only the property name in
                    // the reports and the hook names differ.
                    _UnionName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UnionName");
                    OnUnionNameChanged();
                }
            }
        }
        private global::System.String _UnionName;
        partial void OnUnionNameChanging(global::System.String value);
        partial void OnUnionNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Local
        {
            get
            {
                return _Local;
            }
            set
            {
                if (_Local != value)
                {
                    OnLocalChanging(value);
                    ReportPropertyChanging("Local");
                    // True allows null for this optional string.
                    _Local = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Local");
                    OnLocalChanged();
                }
            }
        }
        private global::System.String _Local;
        partial void OnLocalChanging(global::System.String value);
        partial void OnLocalChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    // An empty string and null are different values here: going from null to ""
                    // passes the inequality test and is reported as a change.
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                    OnCityChanged();
                }
            }
        }
        private global::System.String _City;
        partial void OnCityChanging(global::System.String value);
        partial void OnCityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    OnStateChanging(value);
                    ReportPropertyChanging("State");
                    // True allows null; the value is stored as given once the pending change has
                    // been reported.
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                    OnStateChanged();
                }
            }
        }
        private global::System.String _State;
        partial void OnStateChanging(global::System.String value);
        partial void OnStateChanged();

        #endregion

    
    }

    #endregion

    
}
