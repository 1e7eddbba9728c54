/*
 * Represents a product related links request as an Entity Framework entity, with the same four
 * scalars as the files request: a required InternalKey, an optional NavigationKey, an optional
 * 64-bit ProductId and an optional SubsystemCode. Values enter through the static factory or the
 * setters. Every setter stores a new value only when it differs from the field, and it wraps the
 * store in changing and changed reports.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.Xml.Serialization;
    using System.Runtime.Serialization;
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetProductRelatedLinksInput")]
    public class GetProductRelatedLinksInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetProductRelatedLinksInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="SubsystemCode">Initial value of the SubsystemCode property.</param>
        public static GetProductRelatedLinksInput CreateGetProductRelatedLinksInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.String SubsystemCode)
        {
            // Because ProductId is a long parameter, a factory-built object never has a null
            // ProductId; e.g. passing 0 stores 0, not null.
            GetProductRelatedLinksInput getProductRelatedLinksInput = new GetProductRelatedLinksInput();
            // Assigning the key first makes a null key fail before anything else is set.
            getProductRelatedLinksInput.InternalKey = InternalKey;
            getProductRelatedLinksInput.NavigationKey = NavigationKey;
            getProductRelatedLinksInput.ProductId = ProductId;
            getProductRelatedLinksInput.SubsystemCode = SubsystemCode;
            return getProductRelatedLinksInput;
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
                // Comparing contents means a duplicate assignment of the same key text does
                // nothing.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw when value is null.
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
                    // The true flag lets NavigationKey be stored as null.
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
        public global::System.Int64? ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Example: with 7 stored, assigning 7 reports nothing, while assigning null
                // reports a change because null != 7 under the lifted operator.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // Nullable values pass SetValidValue unchanged, so no bounds apply to the id.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SubsystemCode
        {
            get
            {
                return _SubsystemCode;
            }
            set
            {
                if (_SubsystemCode != value)
                {
                    // The reports name SubsystemCode as a literal, which must stay in step with
                    // the property name if the property is renamed.
                    ReportPropertyChanging("SubsystemCode");
                    // Null is accepted, and any other string is stored without content checks.
                    _SubsystemCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubsystemCode");
                }
            }
        }
        /// <summary>
        /// Only the setter above should write this field, or the reports and the null check are
        /// skipped.
        /// </summary>
        private global::System.String _SubsystemCode;

        #endregion

    }
}
