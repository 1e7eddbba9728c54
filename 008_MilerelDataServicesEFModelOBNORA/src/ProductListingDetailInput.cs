/*
 * Defines an Entity Framework entity with a single string key, InternalKey, and six further
 * columns: NavigationKey, a non-nullable Int32 ProductId, and nullable customer, currency and
 * rate-structure values. It has no navigation properties, so it takes part in no relationship
 * through the RelationshipManager. The factory fills every property through the setters, which
 * apply the same compare, report-changing, validate, report-changed sequence as the other
 * entities.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{ 
    
    /// <summary>
    /// Mapped to the conceptual type named in EdmEntityType. It serializes by reference under
    /// DataContractSerializer and is also marked Serializable for binary serialization.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductListingDetailInput")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public class ProductListingDetailInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductListingDetailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        public static ProductListingDetailInput CreateProductListingDetailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ProductId, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.String CurrencyCode, global::System.String RateStructures)
        {
            // Among the strings only InternalKey rejects null. ProductId, a non-nullable int, can
            // never be null, and SubCustomerID's short is wrapped into the nullable property, so
            // it is always set on a factory-built instance.
            ProductListingDetailInput productListingDetailInput = new ProductListingDetailInput();
            productListingDetailInput.InternalKey = InternalKey;
            productListingDetailInput.NavigationKey = NavigationKey;
            // ProductId 0 equals the new object's default, so assigning 0 raises no notifications,
            // while any other number is reported.
            productListingDetailInput.ProductId = ProductId;
            productListingDetailInput.MasterCustomerID = MasterCustomerID;
            productListingDetailInput.SubCustomerID = SubCustomerID;
            productListingDetailInput.CurrencyCode = CurrencyCode;
            productListingDetailInput.RateStructures = RateStructures;
            return productListingDetailInput;
        }

        #endregion

        #region Primitive Properties
    
        private global::System.String _InternalKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Content comparison means only a different key string triggers
                // ReportPropertyChanging.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // A null key throws here, so no null InternalKey can be stored through this
                    // setter.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private global::System.String _NavigationKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        /// <summary>
        /// Int32 here, while ProductFile's ProductId is Int64. Values taken from that entity need
        /// an explicit conversion to be assigned, and conversion fails or wraps above 2147483647.
        /// </summary>
        private global::System.Int32 _ProductId;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int32 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // A non-nullable int compares directly, so there is no null state and only
                // differing numbers are reported.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
    
        private global::System.String _MasterCustomerID;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
    
        /// <summary>
        /// Nullable Int16 ranges from -32768 to 32767, so wider numbers must be narrowed before
        /// assignment.
        /// </summary>
        private global::System.Nullable<global::System.Int16> _SubCustomerID;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // null to 0 counts as a change, while null to null does not.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
    
        private global::System.String _CurrencyCode;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    // True allows null. No length or format check happens here, so any currency
                    // string is stored as given.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
    
        private global::System.String _RateStructures;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    // RateStructures is kept as one string, and nothing in this setter splits or
                    // checks its contents.
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }

        #endregion

    }
}
