/*
 * Defines an Entity Framework entity for one education credit entry of a product: a non-nullable
 * key, a navigation key, a decimal credit amount, a description and a display order. Each setter
 * stores a value only when it differs from the current one, wrapping the store between
 * change-reporting calls and passing it through StructuralObject.SetValidValue. The factory fills
 * all five values through those setters.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    #region ProductEducationCredits
    /// <summary>
    /// The model namespace and type name must match the conceptual model exactly. IsReference=true
    /// makes repeated instances serialize as references.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductEducationCredits")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ProductEducationCredits : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ProductEducationCredits object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Credits">Initial value of the Credits property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="DisplayOrder">Initial value of the DisplayOrder property.</param>
        public static ProductEducationCredits CreateProductEducationCredits(global::System.String InternalKey, global::System.String NavigationKey, global::System.Decimal Credits, global::System.String Description, global::System.Int32 DisplayOrder)
        {
            // Assigning through the setters means each value is validated and reported. The
            // decimal and int parameters convert implicitly to their nullable properties, so a
            // factory-made object never starts with null Credits or DisplayOrder.
            ProductEducationCredits productEducationCredits = new ProductEducationCredits();
            productEducationCredits.InternalKey = InternalKey;
            productEducationCredits.NavigationKey = NavigationKey;
            // Credits is stored at full decimal precision; this class does no rounding or range
            // check.
            productEducationCredits.Credits = Credits;
            productEducationCredits.Description = Description;
            productEducationCredits.DisplayOrder = DisplayOrder;
            return productEducationCredits;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// The key must not be null; its setter passes false to SetValidValue, which throws
        /// ConstraintException on null.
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Credits
        {
            get
            {
                return _Credits;
            }
            set
            {
                // Decimal equality ignores scale: 1.5 and 1.50 compare equal. Re-setting Credits
                // with only a different scale reports nothing and keeps the stored scale.
                if (_Credits != value)
                {
                    ReportPropertyChanging("Credits");
                    _Credits = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Credits");
                }
            }
        }
        private Nullable<global::System.Decimal> _Credits;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                // DisplayOrder accepts any int, and nothing here keeps it unique or contiguous
                // across entries.
                if (_DisplayOrder != value)
                {
                    ReportPropertyChanging("DisplayOrder");
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                }
            }
        }
        private Nullable<global::System.Int32> _DisplayOrder;

        #endregion
    }

    #endregion

    #endregion
}
