/*
 * Carries the inputs of a product-relations request as an Entity Framework entity with five scalar
 * values and no navigation properties. Every setter compares the incoming value with the stored
 * one and wraps a real change in ReportPropertyChanging and ReportPropertyChanged. InternalKey is
 * the only entity key and the only value that SetValidValue rejects as null. The data contract is
 * reference-preserving, so the same instance met twice in one graph serializes once.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductRelationsInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductRelationsInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new ProductRelationsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        /// <param name="BaseCurrency">Initial value of the BaseCurrency property.</param>
        public static ProductRelationsInput CreateProductRelationsInput(string InternalKey, string NavigationKey, long ProductId, string RateStructures, string BaseCurrency)
        {
            // Each argument goes through its setter, so the factory raises the same notifications
            // as later assignments. ProductId arrives as a long and widens to Nullable<long>, so
            // it is never null here, while the three strings may each be null. A null InternalKey
            // equals the starting null, skips the setter body and stays null without any
            // exception.
            ProductRelationsInput productRelationsInput = new ProductRelationsInput();
            productRelationsInput.InternalKey = InternalKey;
            productRelationsInput.NavigationKey = NavigationKey;
            productRelationsInput.ProductId = ProductId;
            productRelationsInput.RateStructures = RateStructures;
            productRelationsInput.BaseCurrency = BaseCurrency;
            return productRelationsInput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Change guard: an assignment equal to the current value, such as "K1" onto "K1",
                // returns without events.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false throws a ConstraintException when the key is null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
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
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // The lifted comparison treats two nulls as equal and null against any number as
                // different, so going between null and a value always raises the events.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<long> _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RateStructures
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
        private string _RateStructures;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string BaseCurrency
        {
            get
            {
                return _BaseCurrency;
            }
            set
            {
                // Same pattern as RateStructures: the change check first, then notifications
                // around a nullable assignment.
                if (_BaseCurrency != value)
                {
                    ReportPropertyChanging("BaseCurrency");
                    // The true argument accepts null, in line with IsNullable=true.
                    _BaseCurrency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BaseCurrency");
                }
            }
        }
        private string _BaseCurrency;

        #endregion
    }
}
