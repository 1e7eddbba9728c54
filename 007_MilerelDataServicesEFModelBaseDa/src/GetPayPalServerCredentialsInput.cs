/*
 * Carries the four string values of a PayPal server credentials request as an Entity Framework
 * entity. InternalKey is its entity key, and NavigationKey, PaymentHandler and Merchant sit beside
 * it. Callers either use the static factory or set the properties one by one, and both paths run
 * through the same setters. Each setter compares the new value with its backing field. Only when
 * they differ does it report the change before and after the write, so tracking sees every real
 * update. The DataContract attribute with IsReference=true makes data contract serialization keep
 * object identity for shared instances.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetPayPalServerCredentialsInput")]
    public class GetPayPalServerCredentialsInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetPayPalServerCredentialsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="PaymentHandler">Initial value of the PaymentHandler property.</param>
        /// <param name="Merchant">Initial value of the Merchant property.</param>
        public static GetPayPalServerCredentialsInput CreateGetPayPalServerCredentialsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String PaymentHandler, global::System.String Merchant)
        {
            // The factory writes through the public setters instead of the fields, so
            // factory-built objects get the same validation and change reports as later
            // assignments. A new object's string fields start null, so a null argument for a
            // nullable property equals the field and reports nothing.
            GetPayPalServerCredentialsInput getPayPalServerCredentialsInput = new GetPayPalServerCredentialsInput();
            // InternalKey goes first, so a null key makes SetValidValue throw here, before any
            // other value is set.
            getPayPalServerCredentialsInput.InternalKey = InternalKey;
            getPayPalServerCredentialsInput.NavigationKey = NavigationKey;
            getPayPalServerCredentialsInput.PaymentHandler = PaymentHandler;
            getPayPalServerCredentialsInput.Merchant = Merchant;
            return getPayPalServerCredentialsInput;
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
                // String != compares contents, so assigning "A" over a stored "A" skips both
                // reports and the write.
                if (_InternalKey != value)
                {
                    // The changing report comes before the write so the old value is still in the
                    // field when tracking starts. The changed report follows once the new value is
                    // stored.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw on null, which keeps the key
                    // non-nullable as its attribute states.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Only the property setter should write this field, since a direct write inside the class
        /// would skip validation and both reports.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String PaymentHandler
        {
            get
            {
                return _PaymentHandler;
            }
            set
            {
                if (_PaymentHandler != value)
                {
                    ReportPropertyChanging("PaymentHandler");
                    _PaymentHandler = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaymentHandler");
                }
            }
        }
        private global::System.String _PaymentHandler;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Merchant
        {
            get
            {
                return _Merchant;
            }
            set
            {
                if (_Merchant != value)
                {
                    ReportPropertyChanging("Merchant");
                    _Merchant = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Merchant");
                }
            }
        }
        private global::System.String _Merchant;

        #endregion

    }
}
