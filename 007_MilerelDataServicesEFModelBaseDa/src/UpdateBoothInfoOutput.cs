/*
 * Carries an Entity Framework entity with a required string key, an optional NavigationKey,
 * LineStatusCode and AssignedBoothNumber strings, nullable decimal Area and TotalAmount, a
 * CurrencyCode string and a nullable operationResult flag. CreateUpdateBoothInfoOutput takes
 * non-nullable decimal and bool arguments and writes all eight properties through their setters.
 * An object it returns therefore has Area, TotalAmount and operationResult set. Each setter
 * notifies the change tracker before and after writing its field, and only when the value differs.
 * No related entities are declared.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="UpdateBoothInfoOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class UpdateBoothInfoOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UpdateBoothInfoOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="LineStatusCode">Initial value of the LineStatusCode property.</param>
        /// <param name="AssignedBoothNumber">Initial value of the AssignedBoothNumber property.</param>
        /// <param name="Area">Initial value of the Area property.</param>
        /// <param name="TotalAmount">Initial value of the TotalAmount property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static UpdateBoothInfoOutput CreateUpdateBoothInfoOutput(System.String InternalKey, System.String NavigationKey, System.String LineStatusCode, System.String AssignedBoothNumber, global::System.Decimal Area, global::System.Decimal TotalAmount, global::System.String CurrencyCode, global::System.Boolean operationResult)
        {
            // The key is set first, so a null InternalKey ends creation with a ConstraintException
            // before any other value is stored.
            UpdateBoothInfoOutput updateBoothInfoOutput = new UpdateBoothInfoOutput();
            updateBoothInfoOutput.InternalKey = InternalKey;
            updateBoothInfoOutput.NavigationKey = NavigationKey;
            updateBoothInfoOutput.LineStatusCode = LineStatusCode;
            updateBoothInfoOutput.AssignedBoothNumber = AssignedBoothNumber;
            // Decimal widens to decimal? implicitly, so Area and TotalAmount arrive as values
            // here, never null.
            updateBoothInfoOutput.Area = Area;
            updateBoothInfoOutput.TotalAmount = TotalAmount;
            // CurrencyCode is stored as given; the entity checks neither its length nor its case.
            updateBoothInfoOutput.CurrencyCode = CurrencyCode;
            // The bool argument becomes a non-null bool?, so operationResult is always true or
            // false on a freshly created object.
            updateBoothInfoOutput.operationResult = operationResult;
            return updateBoothInfoOutput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // An equal key string raises no notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False makes SetValidValue throw a ConstraintException for a null key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Key storage, null until assigned.
        /// </summary>
        private System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String NavigationKey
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
                    // True lets the navigation string be null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String LineStatusCode
        {
            get
            {
                return _LineStatusCode;
            }
            set
            {
                // Ordinal string comparison decides whether a new status code counts as a change.
                if (_LineStatusCode != value)
                {
                    ReportPropertyChanging("LineStatusCode");
                    _LineStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineStatusCode");
                }
            }
        }
        private string _LineStatusCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String AssignedBoothNumber
        {
            get
            {
                return _AssignedBoothNumber;
            }
            set
            {
                // AssignedBoothNumber is a string, so "007" and "7" are different values and each
                // is kept exactly as assigned.
                if (_AssignedBoothNumber != value)
                {
                    ReportPropertyChanging("AssignedBoothNumber");
                    _AssignedBoothNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AssignedBoothNumber");
                }
            }
        }
        private string _AssignedBoothNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Decimal? Area
        {
            get
            {
                return _Area;
            }
            set
            {
                // Decimal equality ignores trailing zeros: 12.5m and 12.50m compare equal.
                // Assigning 12.50m over 12.5m raises no notifications, and the field keeps 12.5m.
                if (_Area != value)
                {
                    ReportPropertyChanging("Area");
                    // The nullable decimal overload returns the value unchanged, null included.
                    _Area = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Area");
                }
            }
        }
        /// <summary>
        /// Null until set; the factory always supplies a number.
        /// </summary>
        private Nullable<global::System.Decimal> _Area;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Decimal? TotalAmount
        {
            get
            {
                return _TotalAmount;
            }
            set
            {
                // Null against 0m is a change, while 0m against 0.00m is not, since both are zero.
                if (_TotalAmount != value)
                {
                    ReportPropertyChanging("TotalAmount");
                    _TotalAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAmount");
                }
            }
        }
        /// <summary>
        /// Null until set.
        /// </summary>
        private Nullable<global::System.Decimal> _TotalAmount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // Under ordinal comparison "usd" and "USD" differ, so a change of case is stored
                // and reported.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted bool? comparison: null to false is a change, false to false is not.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null on a default-constructed object; the factory always fills it.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
    
        #endregion 
    
        #region Navigation Properties
	        	
        #endregion
	
	}
}
