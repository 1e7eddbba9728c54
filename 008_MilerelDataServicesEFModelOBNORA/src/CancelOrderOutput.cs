/*
 * Carries the outcome of a cancel-order call as an Entity Framework entity keyed by InternalKey,
 * with two nullable Boolean flags, Result and operationResult, and a Message string.
 * CreateCancelOrderOutput sets all five values through the setters on a new instance. Each setter
 * skips an equal value and otherwise wraps the write in the changing and changed notifications.
 * Nothing in the class links the two flags or the message, so each holds whatever the caller
 * assigns.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;

    /// <summary>
    /// The type CancelOrderOutput
    /// </summary>
    [Serializable]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "CancelOrderOutput")]
    public class CancelOrderOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CancelOrderOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey</param>
        /// <param name="NavigationKey">Initial value of NavigationKey</param>
        /// <param name="Result">Initial value of Result</param>
        /// <param name="Message">Initial value of Message</param>
        /// <param name="operationResult">Initial value of operationResult</param>
        public static CancelOrderOutput CreateCancelOrderOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Result, global::System.String Message, global::System.Boolean operationResult)
        {
            // Both flags arrive as bool, so the factory never leaves them null. Passing Result
            // false stores false, which differs from the initial null and raises notifications.
            CancelOrderOutput cancelOrderOutput = new CancelOrderOutput();
            cancelOrderOutput.InternalKey = InternalKey;
            cancelOrderOutput.NavigationKey = NavigationKey;
            cancelOrderOutput.Result = Result;
            cancelOrderOutput.Message = Message;
            cancelOrderOutput.operationResult = operationResult;

            return cancelOrderOutput;
        }

        /// <summary>
        /// InternalKey
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMember]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                // Equal key text is not treated as a change, so no notifications are raised for
                // it.
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws when a non-null key is replaced by null.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// NavigationKey
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets a null NavigationKey through without an exception.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// Result
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Boolean? Result
        {
            get
            {
                return this._Result;
            }
            set
            {
                // The lifted comparison makes null to false a change, while false to false is
                // skipped.
                if (this._Result != value)
                {
                    this.ReportPropertyChanging("Result");
                    this._Result = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Result");
                }
            }
        }
        private Nullable<global::System.Boolean> _Result;

        /// <summary>
        /// Message
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String Message
        {
            get
            {
                return this._Message;
            }
            set
            {
                if (this._Message != value)
                {
                    this.ReportPropertyChanging("Message");
                    // Message accepts null and any text, and is stored as given.
                    this._Message = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Message");
                }
            }
        }
        private global::System.String _Message;

        /// <summary>
        /// operationResult
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Boolean? operationResult
        {
            get
            {
                return this._operationResult;
            }
            set
            {
                // operationResult is compared and stored independently of Result. Setting it to
                // true while Result is false keeps both values unchanged relative to each other.
                if (this._operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    this._operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Backing field for operationResult; null until assigned.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
    }
}
