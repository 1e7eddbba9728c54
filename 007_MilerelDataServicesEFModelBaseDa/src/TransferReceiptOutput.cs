/*
 * Carries five scalar values as an Entity Framework entity: a required string key, an optional
 * NavigationKey, a nullable Result flag, an optional Message string and a nullable operationResult
 * flag. CreateTransferReceiptOutput sets all five through their setters and converts its plain
 * bool arguments into the nullable flags. An object it returns therefore has both flags non-null.
 * Each setter compares with the stored value and, only on a difference, notifies the change
 * tracker before and after writing the field. No related entities are declared.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="TransferReceiptOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class TransferReceiptOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new TransferReceiptOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Result">Initial value of the Result property.</param>
        /// <param name="Message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static TransferReceiptOutput CreateTransferReceiptOutput(System.String InternalKey, System.String NavigationKey, System.Boolean Result, System.String Message, System.Boolean operationResult)
        {
            // Result and operationResult are bool? while their parameters are bool, so this
            // factory cannot produce a null flag. Null appears only on a default-constructed
            // object or through a later assignment.
            TransferReceiptOutput transferReceiptOutput = new TransferReceiptOutput();
            transferReceiptOutput.InternalKey = InternalKey;
            transferReceiptOutput.NavigationKey = NavigationKey;
            // After this, Result holds a bool? with HasValue true. A later assignment of null is
            // accepted and reported as a change.
            transferReceiptOutput.Result = Result;
            transferReceiptOutput.Message = Message;
            transferReceiptOutput.operationResult = operationResult;
            return transferReceiptOutput;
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
                // An equal key string leaves the entity untouched, with no notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // With false passed, a null key throws a ConstraintException instead of being
                    // stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Entity key storage; null until assigned.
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
                    // True allows null, so the navigation string is optional.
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
        public System.Boolean? Result
        {
            get
            {
                return _Result;
            }
            set
            {
                // Null, true and false are three distinct states here: true to null and null to
                // false each count as a change, true to true does not.
                if (_Result != value)
                {
                    ReportPropertyChanging("Result");
                    _Result = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Result");
                }
            }
        }
        /// <summary>
        /// Null until set, so a default-constructed object carries no Result value.
        /// </summary>
        private Nullable<bool> _Result;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                // Message accepts null and any text. The setter does no trimming or length check,
                // so the stored string is exactly the one assigned.
                if (_Message != value)
                {
                    ReportPropertyChanging("Message");
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                }
            }
        }
        private string _Message;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Boolean? operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Lifted bool? comparison, as for Result: null to true is a change, true to true
                // is not.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null until the factory or a setter assigns it.
        /// </summary>
        private Nullable<bool> _operationResult;
    
        #endregion 
    
        #region Navigation Properties
	        	
        #endregion
	
	}
}
