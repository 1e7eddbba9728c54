/*
 * Defines the data-model entity that holds the result of adding a member application contact: a
 * key, a navigation key and two nullable boolean outcome fields. The factory assigns every value
 * through the property setters, and each setter guards against equal values, calls partial hooks
 * and reports the change to the inherited tracking methods. Only InternalKey rejects null; the two
 * outcome properties can hold true, false or null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// DataModel EntityType.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AddMemberApplicationContactOutput")]
    public partial class AddMemberApplicationContactOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AddMemberApplicationContactOutput Object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="Success">Initial value of Success.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static AddMemberApplicationContactOutput CreateAddMemberApplicationContactOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
        {
            // The factory takes plain booleans, so Success and operationResult always start as
            // true or false; null can only be set later through the setters.
            AddMemberApplicationContactOutput addMemberApplicationContactOutput = new AddMemberApplicationContactOutput();
            addMemberApplicationContactOutput.InternalKey = InternalKey;
            addMemberApplicationContactOutput.NavigationKey = NavigationKey;
            // The bool argument converts to Nullable<bool> here, so passing false stores false,
            // not null.
            addMemberApplicationContactOutput.Success = Success;
            addMemberApplicationContactOutput.operationResult = operationResult;
            // Returns the filled entity; a null InternalKey would already have thrown in its
            // setter.
            return addMemberApplicationContactOutput;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// Gets or sets the value of InternalKey.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // False marks the key as non-nullable, so assigning null throws a
                    // ConstraintException, just as the key does on the input entity.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// There are no comments for NavigationKey in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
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
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // True permits null, so NavigationKey can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnnavigationKeyChanging(global::System.String value);
        partial void OnnavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for Success in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // Nullable comparison treats null, false and true as three distinct values, so
                // changing false to null still raises the full notification sequence.
                if (_Success != value)
                {
                    OnsuccessChanging(value);
                    ReportPropertyChanging("Success");
                    // This overload takes the nullable boolean with no nullability flag, matching
                    // IsNullable = true on the attribute.
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                    OnsuccessChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Success;
        partial void OnsuccessChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnsuccessChanged();
    
        /// <summary>
        /// There are no comments for operationResult in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Same three-state guard as Success; setting true over true raises nothing.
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
        /// Backing field for operationResult; it is null until assigned, and the factory always
        /// assigns it.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    
    
    }
}
