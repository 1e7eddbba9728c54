/*
 * Defines an Entity Framework entity keyed by the pair CountryCodeString and StateCode, both
 * non-nullable, with a nullable ActiveFlag and a nullable StateDescription. The factory assigns
 * all four through the setters. Its ActiveFlag parameter is a plain bool, so a factory-made State
 * always has a non-null flag. Each setter ignores an equal value; otherwise it reports the pending
 * change, validates through StructuralObject.SetValidValue, stores, and reports completion.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {

    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Interfaces;
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="State")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class State : BusinessEntity {

        #region Factory Method
    	/// <summary>
    	/// Create a new State object.
    	/// </summary>
    	/// <param name="CountryCodeString">Initial value of the CountryCodeString property.</param>
    	/// <param name="StateCode">Initial value of the StateCode property.</param>
    	/// <param name="ActiveFlag">Initial value of the ActiveFlag property.</param>
    	/// <param name="StateDescription">Initial value of the StateDescription property.</param>
        public static State CreateState(global::System.String CountryCodeString, global::System.String StateCode, global::System.Boolean ActiveFlag, global::System.String StateDescription) {
            // All fields start null, so a null key-part argument equals the stored value and
            // escapes validation; neither key part throws during creation.
            State state = new State();
            state.CountryCodeString = CountryCodeString;
            state.StateCode = StateCode;
            // The bool converts implicitly to bool? and differs from the initial null, so both
            // notifications fire and the flag ends as true or false.
            state.ActiveFlag = ActiveFlag;
            state.StateDescription = StateDescription;
            // The object is returned without being added to any context.
            return state;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCodeString
        {
            get
            {
                return _CountryCodeString;
            }
            set
            {
                // The comparison is by content, so setting "C1" over "C1" is a no-op.
                if (_CountryCodeString != value)
                {
                    this.ReportPropertyChanging("CountryCodeString");
                    // Passing false rejects null for the first key part; if validation throws, the
                    // old value stays.
                    _CountryCodeString = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("CountryCodeString");
                }
            }
        }
        /// <summary>
        /// First key part; it is null only on a new instance before assignment.
        /// </summary>
        private global::System.String _CountryCodeString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StateCode
        {
            get
            {
                return _StateCode;
            }
            set
            {
                if (_StateCode != value)
                {
                    this.ReportPropertyChanging("StateCode");
                    // Second key part: replacing "S1" with null raises the changing notice, then
                    // throws, and "S1" stays.
                    _StateCode = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("StateCode");
                }
            }
        }
        /// <summary>
        /// Together with _CountryCodeString, this forms the composite key declared by the key
        /// attributes.
        /// </summary>
        private global::System.String _StateCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                // Under the lifted comparison, null to false is a change, but false to false is
                // not.
                if (_ActiveFlag != value)
                {
                    this.ReportPropertyChanging("ActiveFlag");
                    // The bool? overload stores null, true or false unchanged.
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ActiveFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StateDescription
        {
            get
            {
                return _StateDescription;
            }
            set
            {
                if (_StateDescription != value)
                {
                    this.ReportPropertyChanging("StateDescription");
                    // Passing true lets the description be null.
                    _StateDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StateDescription");
                }
            }
        }
        /// <summary>
        /// Backing field; it is null until a non-null value is assigned.
        /// </summary>
        private global::System.String _StateDescription;

        #endregion
    }
}
