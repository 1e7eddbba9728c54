/*
 * Defines an Entity Framework entity with a required key, InternalKey, nullable NavigationKey and
 * Result strings, and a nullable operationResult flag. The factory passes every argument through
 * the property setters. Because its operationResult parameter is a plain bool, objects it creates
 * always hold a non-null flag, though the setter also accepts null later. Setters ignore values
 * equal to the stored one; otherwise they report, validate through StructuralObject.SetValidValue,
 * store and report again, in that order.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {

    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Interfaces;
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShptSubDefaultChangeOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ShptSubDefaultChangeOutput : BusinessEntity {

        #region Factory Method
    	/// <summary>
    	/// Create a new ShptSubDefaultChangeOutput object.
    	/// </summary>
    	/// <param name="InternalKey">Initial value of the InternalKey property.</param>
    	/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    	/// <param name="Result">Initial value of the Result property.</param>
    	/// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ShptSubDefaultChangeOutput CreateShptSubDefaultChangeOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Result, global::System.Boolean operationResult) {
            // Every field starts null, so a null InternalKey argument equals the stored value, the
            // setter body is skipped, and no exception occurs.
            ShptSubDefaultChangeOutput shptSubDefaultChangeOutput = new ShptSubDefaultChangeOutput();
            shptSubDefaultChangeOutput.InternalKey = InternalKey;
            shptSubDefaultChangeOutput.NavigationKey = NavigationKey;
            shptSubDefaultChangeOutput.Result = Result;
            // The bool argument becomes a non-null bool?, which always differs from the initial
            // null, so both notifications fire.
            shptSubDefaultChangeOutput.operationResult = operationResult;
            // The object is only built here; it is not added to any context.
            return shptSubDefaultChangeOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The comparison is by content, so rewriting the same key does nothing.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // The key is non-nullable: a null that replaces an existing key throws after
                    // the changing notice and leaves the old key stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Through the setter, once this is non-null it can only change to another non-null string,
        /// because null writes throw.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // Nullable, so NavigationKey can be reset to null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Result
        {
            get
            {
                return _Result;
            }
            set
            {
                if (_Result != value)
                {
                    this.ReportPropertyChanging("Result");
                    // Any string, or null, is stored as given.
                    _Result = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Result");
                }
            }
        }
        /// <summary>
        /// Null until assigned; the factory sets it from its Result argument.
        /// </summary>
        private global::System.String _Result;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // With bool?, null and false compare as different, so null to false raises
                // notifications, while true to true does not.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The bool? overload returns the value unchanged and never rejects null.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// The factory always sets this field; it holds null only if the setter is later given
        /// null.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion
    }
}
