/*
 * Holds the result of a create request as an entity type: a string key, a navigation key, and two
 * nullable boolean flags. The factory takes plain booleans for the flags, so an object built
 * through it always has both flags set to true or false, while one built with the parameterless
 * constructor starts with both null. Each setter checks for a real change, reports it as pending,
 * stores the value returned by StructuralObject.SetValidValue, and then reports it as done. Only
 * InternalKey rejects null.
 */
using System;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Paging;
using Milerel.DataServices.Common.Sorting;
using Milerel.DataServices.Common.Filtering;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Validation;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebCreateCusRegionOutput")]
    [Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class WebCreateCusRegionOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebCreateCusRegionOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static WebCreateCusRegionOutput CreateWebCreateCusRegionOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
        {
            // The backing fields begin null: the two flags start as null, not false.
            WebCreateCusRegionOutput webCreateCusRegionOutput = new WebCreateCusRegionOutput();
            webCreateCusRegionOutput.InternalKey = InternalKey;
            webCreateCusRegionOutput.NavigationKey = NavigationKey;
            // The Boolean argument converts implicitly to bool?, so even false counts as a change
            // from the initial null and raises both notifications.
            webCreateCusRegionOutput.Success = Success;
            // The property name starts with a lowercase letter, and that exact spelling is what
            // the change notifications report.
            webCreateCusRegionOutput.operationResult = operationResult;
            return webCreateCusRegionOutput;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    this.ReportPropertyChanging("InternalKey");
                    // A null key makes SetValidValue throw a ConstraintException, except on a
                    // fresh object, where the guard above treats null as unchanged and skips this
                    // call.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // The notifications frame the store: listeners see the old key on the changing
                    // call and the new one on the changed call.
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Passing true lets NavigationKey be set back to null without an exception.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // The lifted != treats null and false as different and two nulls as equal, so
                // setting false over null notifies, and setting null over null does nothing.
                if (_Success != value)
                {
                    this.ReportPropertyChanging("Success");
                    // This overload of SetValidValue takes the nullable value with no null flag;
                    // it returns the value as given, null included.
                    _Success = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Success");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Success;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Follows the same three-state rule as Success: null, true and false are each
                // distinct, so any switch among them is reported.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The stored flag is independent of Success; nothing in this class ties the
                    // two together.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion
    }
}
