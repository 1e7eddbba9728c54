/*
 * Defines an Entity Framework entity with one non-nullable key, InternalKey, a nullable
 * NavigationKey, a nullable Result string and a nullable operationResult flag. The factory assigns
 * all four through the setters. Its operationResult parameter is a plain bool, so factory-made
 * objects always hold true or false there, while the setter itself accepts null. Each setter skips
 * equal values; otherwise it reports the change, validates with StructuralObject.SetValidValue,
 * stores, and reports completion.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {

    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Interfaces;
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShptQuickLinkChangeOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class ShptQuickLinkChangeOutput : BusinessEntity {

        #region Factory Method
    	/// <summary>
    	/// Create a new ShptQuickLinkChangeOutput object.
    	/// </summary>
    	/// <param name="InternalKey">Initial value of the InternalKey property.</param>
    	/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    	/// <param name="Result">Initial value of the Result property.</param>
    	/// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ShptQuickLinkChangeOutput CreateShptQuickLinkChangeOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Result, global::System.Boolean operationResult) {
            // With all fields null at first, a null InternalKey argument equals the current value
            // and is never validated, so it does not throw.
            ShptQuickLinkChangeOutput shptQuickLinkChangeOutput = new ShptQuickLinkChangeOutput();
            shptQuickLinkChangeOutput.InternalKey = InternalKey;
            shptQuickLinkChangeOutput.NavigationKey = NavigationKey;
            shptQuickLinkChangeOutput.Result = Result;
            // The bool converts implicitly to bool?. Since the field starts null, this always
            // counts as a change and raises both notifications.
            shptQuickLinkChangeOutput.operationResult = operationResult;
            // Nothing here adds the object to a context.
            return shptQuickLinkChangeOutput;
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
                // The string comparison is by content, so assigning an equal key is a no-op.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false means that replacing an existing key with null throws after
                    // the changing notice, and the old key is kept.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Through the setter, once this holds a non-null string it can only change to another
        /// non-null string, because null writes throw.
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
                    // Passing true allows NavigationKey to return to null.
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
                    // Result is nullable and stored as any string, with no parsing.
                    _Result = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Result");
                }
            }
        }
        /// <summary>
        /// Null until set; the factory sets it to whatever string it was given.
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
                // Under the lifted comparison, null to true or false is a change, but false to
                // false is not.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The bool? overload stores the value unchanged, null included.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// The factory always fills this field; it holds null only if the setter is later given
        /// null.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion
    }
}
