/*
 * Defines an Entity Framework entity object with six scalar values keyed by the string
 * InternalKey. It is serializable both by field and by data contract, and IsReference=true makes
 * the data-contract serializer write each instance once and refer back to it on repeats. The
 * static factory fills a new instance through the public setters, so its values take the same path
 * as any later assignment. Each setter returns early when the new value equals the stored one;
 * otherwise it calls a Changing partial hook, the inherited changing notification, the validated
 * store, the changed notification and a Changed partial hook, in that order.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="PayOrderOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class PayOrderOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new PayOrderOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="ReceiptNumber">Initial value of the ReceiptNumber property.</param>
        /// <param name="AuthorizationNumber">Initial value of the AuthorizationNumber property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="ErrorMessage">Initial value of the ErrorMessage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static PayOrderOutput CreatePayOrderOutput(global::System.String InternalKey, global::System.Int64 ReceiptNumber, global::System.String AuthorizationNumber, global::System.Boolean Success, global::System.String ErrorMessage, global::System.Boolean operationResult)
        {
            // A new object starts with every field null, so each assignment below is compared with
            // null. A non-null argument runs the full setter path, while a null string argument
            // equals the stored null and is skipped with no hook or notification. The long and
            // bool arguments convert implicitly to the nullable property types, so a factory-built
            // object holds a value in ReceiptNumber, Success and operationResult.
            PayOrderOutput payOrderOutput = new PayOrderOutput();
            // With a null InternalKey the inequality check fails against the fresh null field, so
            // the key stays null and SetValidValue's null check never runs; any non-null key goes
            // through it.
            payOrderOutput.InternalKey = InternalKey;
            payOrderOutput.ReceiptNumber = ReceiptNumber;
            payOrderOutput.AuthorizationNumber = AuthorizationNumber;
            payOrderOutput.Success = Success;
            payOrderOutput.ErrorMessage = ErrorMessage;
            payOrderOutput.operationResult = operationResult;
            return payOrderOutput;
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
                // String inequality compares contents, so assigning "A1" over an existing "A1"
                // fires no hook or notification, while a first non-null key or any different key
                // runs the whole body.
                if (_InternalKey != value)
                {
                    // Runs before notification and store, so an exception thrown by an
                    // implementing part of the class leaves the field unchanged; if no part
                    // implements it, the call and its argument evaluation are removed.
                    OninternalKeyChanging(value);
                    // Sent while the old value is still in the field; the string identifies the
                    // member, so it has to stay identical to the property name.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null, so
                    // moving a non-null key to null fails here, after the changing notification
                    // and before the changed one.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ReceiptNumber
        {
            get
            {
                return _ReceiptNumber;
            }
            set
            {
                // Lifted nullable comparison: null to 5 and 5 to null both count as changes and
                // run the setter, while 5 to 5 or null to null returns without any call.
                if (_ReceiptNumber != value)
                {
                    OnreceiptNumberChanging(value);
                    ReportPropertyChanging("ReceiptNumber");
                    // The nullable overload takes no nullability flag and stores null as given, in
                    // line with IsNullable=true on the attribute.
                    _ReceiptNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptNumber");
                    OnreceiptNumberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ReceiptNumber;
        partial void OnreceiptNumberChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnreceiptNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AuthorizationNumber
        {
            get
            {
                return _AuthorizationNumber;
            }
            set
            {
                if (_AuthorizationNumber != value)
                {
                    OnauthorizationNumberChanging(value);
                    ReportPropertyChanging("AuthorizationNumber");
                    // Passing true accepts null, so clearing AuthorizationNumber to null is stored
                    // and reported like any other change.
                    _AuthorizationNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AuthorizationNumber");
                    OnauthorizationNumberChanged();
                }
            }
        }
        private global::System.String _AuthorizationNumber;
        partial void OnauthorizationNumberChanging(global::System.String value);
        partial void OnauthorizationNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // Example: stored null and new false differ, so the setter runs; stored false and
                // new false are equal and skipped, so repeating a result raises no notification.
                if (_Success != value)
                {
                    OnsuccessChanging(value);
                    ReportPropertyChanging("Success");
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                    OnsuccessChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _Success;
        partial void OnsuccessChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnsuccessChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnerrorMessageChanging(value);
                    ReportPropertyChanging("ErrorMessage");
                    // An empty string and null are different values here, so switching
                    // ErrorMessage between them runs the setter.
                    _ErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                    OnerrorMessageChanged();
                }
            }
        }
        private global::System.String _ErrorMessage;
        partial void OnerrorMessageChanging(global::System.String value);
        partial void OnerrorMessageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The property name starts in lower case, and the notification strings and hook
                // names follow that spelling, so renaming the property means changing all of them
                // together.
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
