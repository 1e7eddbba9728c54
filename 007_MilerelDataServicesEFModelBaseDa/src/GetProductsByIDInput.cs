/*
 * Carries the parameters of a product-by-ID request as an Entity Framework object-layer entity: a
 * required string key, an optional navigation key and customer identifiers, an optional row limit,
 * a required product number, and currency and rate-structure strings. The static factory fills
 * every property through its setter, so validation and change notification run exactly as they do
 * for any later assignment. Each setter does nothing when the new value equals the stored one;
 * otherwise it reports the change as pending, checks the value with
 * StructuralObject.SetValidValue, stores it in the private backing field and reports the change as
 * done. Attributes mark the type for binary, data-contract and XML serialization, and it has no
 * related entities.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetProductsByIDInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetProductsByIDInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetProductsByIDInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="topCount">Initial value of the TopCount property.</param>
        /// <param name="productID">Initial value of the ProductID property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="rateStructures">Initial value of the RateStructures property.</param>
        public static GetProductsByIDInput CreateGetProductsByIDInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerID, global::System.Int16 subCustomerID, global::System.Int32 topCount, global::System.Int32 productID, global::System.String currencyCode, global::System.String rateStructures)
        {
            // InternalKey is set first, so a null key throws before any other property is touched;
            // the Int16 and Int32 arguments widen to Int16? and Int32?, so SubCustomerID and
            // TopCount always hold values after this factory.
            GetProductsByIDInput getProductsByIDInput = new GetProductsByIDInput();
            getProductsByIDInput.InternalKey = internalKey;
            getProductsByIDInput.NavigationKey = navigationKey;
            getProductsByIDInput.MasterCustomerID = masterCustomerID;
            getProductsByIDInput.SubCustomerID = subCustomerID;
            getProductsByIDInput.TopCount = topCount;
            getProductsByIDInput.ProductID = productID;
            getProductsByIDInput.CurrencyCode = currencyCode;
            getProductsByIDInput.RateStructures = rateStructures;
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
                // Null only on an instance made with new and never assigned, since the setter
                // refuses null.
                return _InternalKey;
            }
            set
            {
                // Equal strings compare as equal by contents, so reassigning the same key raises
                // no notifications.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null, after the changing
                    // notification above has been raised and before the changed one.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; every write goes through the setter.
        /// </summary>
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true accepts null, so the navigation key may be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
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
                    this.ReportPropertyChanging("MasterCustomerID");
                    // Passing true accepts null, so a request can leave the master customer unset.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int16? SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted comparison on Int16?: a stored null against 0 counts as a change, while 5
                // against 5 or null against null raises nothing.
                if (_SubCustomerID != value)
                {
                    this.ReportPropertyChanging("SubCustomerID");
                    // For a value type SetValidValue returns its argument unchanged; only the
                    // notifications around it matter.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Int16? _SubCustomerID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? TopCount
        {
            get
            {
                // Returns null when the property was never assigned on an instance made with new;
                // the factory always supplies a number.
                return _TopCount;
            }
            set
            {
                // The row limit is compared with lifted Int32? inequality, so setting null over a
                // number, or a number over null, is reported as a change.
                if (_TopCount != value)
                {
                    this.ReportPropertyChanging("TopCount");
                    _TopCount = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TopCount");
                }
            }
        }
        private global::System.Int32? _TopCount;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 ProductID
        {
            get
            {
                // A new instance made with new holds 0 here until assigned.
                return _ProductID;
            }
            set
            {
                // Because a fresh instance already holds 0, assigning 0 to it raises no
                // notification at all; any other number raises both.
                if (_ProductID != value)
                {
                    this.ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductID");
                }
            }
        }
        /// <summary>
        /// Non-nullable backing field, so it can never hold null.
        /// </summary>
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
                // String comparison by contents: setting the same currency code twice reports one
                // change only.
                if (_CurrencyCode != value)
                {
                    this.ReportPropertyChanging("CurrencyCode");
                    // Passing true lets null be stored without an exception.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CurrencyCode");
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
                // Same equality rule as the other strings: an identical value is skipped without
                // notifications.
                if (_RateStructures != value)
                {
                    this.ReportPropertyChanging("RateStructures");
                    // Passing true lets null be stored, so the setter never throws here.
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateStructures");
                }
            }
        }
        /// <summary>
        /// Backing field written only through the setter.
        /// </summary>
        private global::System.String _RateStructures;

        #endregion
    }
}
