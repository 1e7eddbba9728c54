/*
 * Carries the parameters of a product lookup by ID as an Entity Framework entity keyed by
 * InternalKey: customer identifiers, a result count limit, the product ID, a currency code and a
 * rate-structure string. There is no logic beyond storage. Each setter compares with the stored
 * value and, only on a difference, raises the inherited changing notification, stores the value
 * returned by StructuralObject.SetValidValue and raises the changed notification. The factory
 * creates an instance and sets all eight properties through those setters in declaration order.
 * Attributes map each property into the entity model and into data-contract serialization.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetProductsByIDInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetProductsByIDInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetProductsByIDInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="TopCount">Initial value of the TopCount property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        public static GetProductsByIDInput CreateGetProductsByIDInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.Int32 TopCount, global::System.Int32 ProductID, global::System.String CurrencyCode, global::System.String RateStructures)
        {
            // The new instance starts with null strings, null nullable numbers and 0 for
            // ProductID, and these starting values decide whether each factory assignment below
            // counts as a change.
            GetProductsByIDInput getProductsByIDInput = new GetProductsByIDInput();
            // The key is set first, so a null InternalKey throws from SetValidValue and the
            // remaining seven assignments never run.
            getProductsByIDInput.InternalKey = InternalKey;
            getProductsByIDInput.NavigationKey = NavigationKey;
            getProductsByIDInput.MasterCustomerID = MasterCustomerID;
            // SubCustomerID and TopCount arrive as plain Int16 and Int32 and convert to the
            // nullable property types, so the factory always leaves them holding a number, for
            // example 5 rather than null.
            getProductsByIDInput.SubCustomerID = SubCustomerID;
            getProductsByIDInput.TopCount = TopCount;
            // ProductID starts at 0, so passing 0 here fails the setter's inequality test and
            // raises no notification, while any other ID such as 42 raises both.
            getProductsByIDInput.ProductID = ProductID;
            getProductsByIDInput.CurrencyCode = CurrencyCode;
            getProductsByIDInput.RateStructures = RateStructures;
            return getProductsByIDInput;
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
                // Strings are compared by contents, so re-assigning the same key text is a no-op
                // with no notifications.
                if (_InternalKey != value)
                {
                    // The notifications bracket the assignment: changing fires while the old value
                    // is still stored, and changed fires once the new one is in place.
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw on null, so the key can only be
                    // replaced by another non-null string.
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
                    ReportPropertyChanging("NavigationKey");
                    // With true as the flag, null passes SetValidValue and is stored, which
                    // matches the nullable mapping of NavigationKey.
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
                    // MasterCustomerID uses the nullable flag, so clearing it to null is stored
                    // and reported like any other change.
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
                // The lifted comparison treats null and 0 as different and 0 and 0 as equal, so
                // moving SubCustomerID from null to 0 raises notifications but setting 0 twice
                // does not.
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
                    // SetValidValue passes value types through unchanged, so any Int32 count,
                    // including -1 or 0, is stored exactly as given.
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
        public global::System.Int32 ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // ProductID is a non-nullable Int32, so this is a plain integer comparison and the
                // property can never hold null.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private global::System.Int32 _ProductID;
        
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
