/*
 * Defines an Entity Framework entity with a non-nullable InternalKey as its key, nullable
 * NavigationKey and Data strings, and a nullable operationResult flag. The factory routes every
 * argument through the setters. Its operationResult parameter is a plain bool, so objects it
 * builds always carry true or false there. Each setter does nothing on an equal value; otherwise
 * it reports the pending change, validates with StructuralObject.SetValidValue, stores, and
 * reports completion. Data is kept as one string with no parsing.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {

    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Interfaces;
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="StoredProcedureOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class StoredProcedureOutput : BusinessEntity {

        #region Factory Method
        /// <summary>
        /// Create a new StoredProcedureOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Data">Initial value of the Data property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static StoredProcedureOutput CreateStoredProcedureOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Data, global::System.Boolean operationResult) {
            // Fields start null, so a null InternalKey argument equals the stored null, skips the
            // setter body, and does not throw.
            var storedProcedureOutput = new StoredProcedureOutput();
            storedProcedureOutput.InternalKey = InternalKey;
            storedProcedureOutput.NavigationKey = NavigationKey;
            // Data is stored as given, null included.
            storedProcedureOutput.Data = Data;
            // The bool converts to bool?, so it always differs from the initial null and raises
            // both notifications.
            storedProcedureOutput.operationResult = operationResult;
            // The object is returned without being added to any context.
            return storedProcedureOutput;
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
                // The comparison is by content, so assigning the same key string again is ignored.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Example: key "K1" set to null reports the pending change, then SetValidValue
                    // throws. "K1" stays, and no changed notice follows.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Entity key field; through the setter it can move from null to a value, but null writes
        /// throw once it is set.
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
                    // Nullable, so clearing NavigationKey is allowed.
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
        public global::System.String Data
        {
            get
            {
                return _Data;
            }
            set
            {
                if (_Data != value)
                {
                    this.ReportPropertyChanging("Data");
                    // Passing true lets Data be null; no length check is made.
                    _Data = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Data");
                }
            }
        }
        /// <summary>
        /// Null until a non-null string is assigned.
        /// </summary>
        private global::System.String _Data;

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
                // Under the lifted comparison, null versus false counts as a change.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The bool? overload never rejects a value.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Factory-made objects always hold a value here; it becomes null only after an explicit
        /// null write.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #endregion
    }
}
