using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileAddToCartOutput")]
    public partial class MobileAddToCartOutput: BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileAddToCartOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="cartItemId">Initial value of the CartItemId property.</param>
        /// <param name="cartMessage">Initial value of the CartMessage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileAddToCartOutput CreateMobileAddToCartOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 cartItemId, global::System.String cartMessage, global::System.Boolean operationResult)
        {
            MobileAddToCartOutput mobileAddToCartOutput = new MobileAddToCartOutput();
            mobileAddToCartOutput.InternalKey = internalKey;
            mobileAddToCartOutput.NavigationKey = navigationKey;
            mobileAddToCartOutput.CartItemId = cartItemId;
            mobileAddToCartOutput.CartMessage = cartMessage;
            mobileAddToCartOutput.operationResult = operationResult;
            return mobileAddToCartOutput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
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
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int64> CartItemId
        {
            get
            {
                return _CartItemId;
            }
            set
            {
                if (_CartItemId != value)
                {
                    OnCartItemIdChanging(value);
                    ReportPropertyChanging("CartItemId");
                    _CartItemId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CartItemId");
                    OnCartItemIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _CartItemId;
        partial void OnCartItemIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnCartItemIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CartMessage
        {
            get
            {
                return _CartMessage;
            }
            set
            {
                if (_CartMessage != value)
                {
                    OnCartMessageChanging(value);
                    ReportPropertyChanging("CartMessage");
                    _CartMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CartMessage");
                    OnCartMessageChanged();
                }
            }
        }
        private global::System.String _CartMessage;
        partial void OnCartMessageChanging(global::System.String value);
        partial void OnCartMessageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
    }
    
    #endregion

    
}
