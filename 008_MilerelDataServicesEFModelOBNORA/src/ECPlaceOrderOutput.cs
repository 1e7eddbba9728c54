/*
 * Carries the result of an order placement as an entity: a key, a navigation key, the two nullable
 * booleans Success and operationResult, and an error message, with no relationships to other
 * entities. Each setter leaves an equal value alone. Otherwise it stores the new value between the
 * inherited changing and changed notifications. On the way in, StructuralObject.SetValidValue
 * rejects a null key and lets the other values through.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ECPlaceOrderOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ECPlaceOrderOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ECPlaceOrderOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="ErrorMessage">Initial value of the ErrorMessage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ECPlaceOrderOutput CreateECPlaceOrderOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.String ErrorMessage, global::System.Boolean operationResult)
        {
            // The two bool parameters widen to bool?, so an output created here has both flags
            // non-null; only a later assignment can return either to null, while ErrorMessage may
            // be passed as null.
            ECPlaceOrderOutput eCPlaceOrderOutput = new ECPlaceOrderOutput();
            eCPlaceOrderOutput.InternalKey = InternalKey;
            eCPlaceOrderOutput.NavigationKey = NavigationKey;
            eCPlaceOrderOutput.Success = Success;
            eCPlaceOrderOutput.ErrorMessage = ErrorMessage;
            eCPlaceOrderOutput.operationResult = operationResult;
            return eCPlaceOrderOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    // Non-nullable validation: a null key throws here, so every stored InternalKey
                    // is non-null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // bool? has three states. Assigning false over null counts as a change, so an
                // unset flag stays distinguishable from an explicit false.
                if (_Success != value)
                {
                    ReportPropertyChanging("Success");
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Success;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ErrorMessage
        {
            get
            {
                return _ErrorMessage;
            }
            set
            {
                if (_ErrorMessage != value)
                {
                    ReportPropertyChanging("ErrorMessage");
                    // ErrorMessage accepts null, and nothing in this class ties it to Success or
                    // operationResult; each of the three values is read and set on its own.
                    _ErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                }
            }
        }
        private global::System.String _ErrorMessage;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The same lifted comparison as for Success applies: false over null notifies,
                // while false over false does not.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// The second flag is stored apart from _Success, and neither field is ever derived from
        /// the other in this class.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion

    }
    
    #endregion
    
}
