/*
 * Carries the parameters for requesting suggested profiles as an Entity Framework entity keyed by
 * InternalKey: customer identifiers, a result count limit, a roles string, a currency code and a
 * rate-structure string. The properties share one setter pattern. Each compares with the stored
 * value and, only on a difference, raises the inherited changing notification, stores the result
 * of StructuralObject.SetValidValue and raises the changed notification. The factory runs all
 * eight values through those setters in declaration order, so construction triggers the same
 * checks as later edits. The attributes expose every property to the entity model and to
 * data-contract serialization.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Imports
    
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetProfileSuggestedInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetProfileSuggestedInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetProfileSuggestedInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="TopCount">Initial value of the TopCount property.</param>
        /// <param name="Roles">Initial value of the Roles property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        public static GetProfileSuggestedInput CreateGetProfileSuggestedInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.Int32 TopCount, global::System.String Roles, global::System.String CurrencyCode, global::System.String RateStructures)
        {
            // Right after construction every string and nullable number holds null, so each
            // non-null argument below differs from the stored value and raises a pair of
            // notifications.
            GetProfileSuggestedInput getProfileSuggestedInput = new GetProfileSuggestedInput();
            // Setting the key first means a null InternalKey throws and leaves Roles, CurrencyCode
            // and the rest unassigned, since the object is never returned.
            getProfileSuggestedInput.InternalKey = InternalKey;
            getProfileSuggestedInput.NavigationKey = NavigationKey;
            getProfileSuggestedInput.MasterCustomerID = MasterCustomerID;
            // The Int16 and Int32 arguments convert to the nullable property types, so a
            // factory-built instance always has numeric SubCustomerID and TopCount values; null
            // can be set only through the properties directly.
            getProfileSuggestedInput.SubCustomerID = SubCustomerID;
            getProfileSuggestedInput.TopCount = TopCount;
            getProfileSuggestedInput.Roles = Roles;
            getProfileSuggestedInput.CurrencyCode = CurrencyCode;
            getProfileSuggestedInput.RateStructures = RateStructures;
            return getProfileSuggestedInput;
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
                // The inequality test compares string contents, not references, so an equal key
                // built separately, for example by concatenation, still counts as unchanged.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes this reject null with an exception, which keeps the
                    // entity key populated once assigned.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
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
                    // Raised before the assignment, so listeners that read the property at that
                    // point still see the old value.
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    // Null passes through because the flag is true, so a customer ID can be
                    // cleared, and going from "100" to null counts as a change.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // For Nullable<short> the comparison is lifted: null versus 3 is a change, 3
                // versus 3 is not, and null versus null is not.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _SubCustomerID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TopCount
        {
            get
            {
                return _TopCount;
            }
            set
            {
                if (_TopCount != value)
                {
                    ReportPropertyChanging("TopCount");
                    // SetValidValue hands value types back unchanged, so whatever count is set,
                    // including zero or a negative number, is what gets stored.
                    _TopCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TopCount");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _TopCount;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Roles
        {
            get
            {
                return _Roles;
            }
            set
            {
                // Roles is held as one string that the setter neither splits nor normalises, so
                // "A,B" and "A, B" are different values and switching between them raises
                // notifications.
                if (_Roles != value)
                {
                    ReportPropertyChanging("Roles");
                    _Roles = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Roles");
                }
            }
        }
        private global::System.String _Roles;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                if (_RateStructures != value)
                {
                    ReportPropertyChanging("RateStructures");
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        private global::System.String _RateStructures;

        #endregion
    }
}

#pragma warning restore 1591
