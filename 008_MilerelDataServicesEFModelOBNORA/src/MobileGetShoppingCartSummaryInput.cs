/*
 * Defines an Entity Framework entity with a string key, two optional strings, two optional 32-bit
 * numbers and two optional flags, with no related entities. The static factory passes every
 * argument through the matching setter. Each setter compares, reports the change as starting,
 * stores through StructuralObject.SetValidValue and reports it as finished, so no field is written
 * without notification. Apart from the key, every string accepts null, and no setter checks one
 * value against another. The class attributes enable data contract and binary serialization.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects.DataClasses;
using System.Data.Objects;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract (IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetShoppingCartSummaryInput")]
    public class MobileGetShoppingCartSummaryInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetShoppingCartSummaryInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="IsWishList">Initial value of the IsWishList property.</param>
        /// <param name="IncludeSubProducts">Initial value of the IncludeSubProducts property.</param>
        /// <param name="CartSessionId">Initial value of the CartSessionId property.</param>
        public static MobileGetShoppingCartSummaryInput CreateMobileGetShoppingCartSummaryInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Boolean IsWishList, global::System.Boolean IncludeSubProducts, global::System.Int32 CartSessionId)
        {
            // The factory parameters for SubCustomerId, IsWishList, IncludeSubProducts and
            // CartSessionId are non-nullable, so an instance from here has all four set. For
            // example SubCustomerId 0 and IsWishList false are stored as 0 and false, not null.
            MobileGetShoppingCartSummaryInput mobileGetShoppingCartSummaryInput = new MobileGetShoppingCartSummaryInput();
            mobileGetShoppingCartSummaryInput.InternalKey = InternalKey;
            mobileGetShoppingCartSummaryInput.NavigationKey = NavigationKey;
            // MasterCustomerId is a string and may be passed as null, which leaves it null because
            // its setter allows null.
            mobileGetShoppingCartSummaryInput.MasterCustomerId = MasterCustomerId;
            mobileGetShoppingCartSummaryInput.SubCustomerId = SubCustomerId;
            mobileGetShoppingCartSummaryInput.IsWishList = IsWishList;
            mobileGetShoppingCartSummaryInput.IncludeSubProducts = IncludeSubProducts;
            mobileGetShoppingCartSummaryInput.CartSessionId = CartSessionId;
            return mobileGetShoppingCartSummaryInput;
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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false throws ConstraintException when null replaces a
                    // non-null key. On a new object the null field makes the compare fail first,
                    // so a null key is accepted without error.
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
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // String inequality compares contents, so an equal value held in a different
                // string instance raises no notifications.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    // True allows null for MasterCustomerId, so it can be cleared after being set.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Nullable comparison treats null and 0 as different values. SubCustomerId 0 and
                // SubCustomerId null are therefore distinct states, and each raises a change when
                // reached.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsWishList
        {
            get
            {
                return _IsWishList;
            }
            set
            {
                if (_IsWishList != value)
                {
                    ReportPropertyChanging("IsWishList");
                    _IsWishList = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsWishList");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsWishList;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IncludeSubProducts
        {
            get
            {
                return _IncludeSubProducts;
            }
            set
            {
                // Null to null is skipped, while false to null is reported, so a caller can clear
                // the flag back to having no value.
                if (_IncludeSubProducts != value)
                {
                    ReportPropertyChanging("IncludeSubProducts");
                    _IncludeSubProducts = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeSubProducts");
                }
            }
        }
        private Nullable<global::System.Boolean> _IncludeSubProducts;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> CartSessionId
        {
            get
            {
                return _CartSessionId;
            }
            set
            {
                // CartSessionId takes any int, including zero or negative; no range check is made
                // here.
                if (_CartSessionId != value)
                {
                    ReportPropertyChanging("CartSessionId");
                    _CartSessionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CartSessionId");
                }
            }
        }
        /// <summary>
        /// Starts null; a directly constructed object has no CartSessionId until a setter or the
        /// factory assigns one.
        /// </summary>
        private Nullable<global::System.Int32> _CartSessionId;
        #endregion
    }
    
    #endregion
    
}
