/*
 * Defines the Entity Framework entity that reports the outcome of an email send. It holds the
 * InternalKey and NavigationKey pair, a required Status flag and an optional operationResult flag.
 * Its setters use the same pattern as the request entity: compare with the stored value, report
 * the pending change, write, then report again, so inherited change tracking stays in step with
 * the fields.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region SendEmailOutput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SendEmailOutput")]
    public class SendEmailOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new SendEmailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Status">Initial value of the Status property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static SendEmailOutput CreateSendEmailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Status, global::System.Boolean operationResult)
        {
            SendEmailOutput sendEmailOutput = new SendEmailOutput();
            sendEmailOutput.InternalKey = InternalKey;
            sendEmailOutput.NavigationKey = NavigationKey;
            sendEmailOutput.Status = Status;
            // operationResult is nullable, but the factory takes a plain bool, which converts
            // implicitly. An entity built here always starts with true or false, never null; only
            // a later assignment can clear it.
            sendEmailOutput.operationResult = operationResult;
            return sendEmailOutput;
        }
        #endregion
        #region Simple Properties
        private System.String _InternalKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public System.String InternalKey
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
                    // A null key throws a ConstraintException here, because the nullable argument
                    // is false.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
		    }
	    }
        
        private System.String _NavigationKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
		    }
	    }
        
        /// <summary>
        /// Status is a non-nullable bool, so a new instance holds false until it is assigned.
        /// </summary>
        private System.Boolean _Status;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        public System.Boolean Status
        {
            get
            {
                return _Status;
            }
            set
            {
                if (_Status != value)
                {
                    ReportPropertyChanging("Status");
                    _Status = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Status");
                }
		    }
	    }
        
        private Nullable<System.Boolean> _operationResult;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted != on Nullable<bool> treats null and null as equal, and null against
                // false as different. Changing a false result to null is therefore reported as a
                // change.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // The Nullable overload of SetValidValue has nothing to reject and returns the
                    // value, null included.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
		    }
	    }

        #endregion

    
    }

    #endregion
    

    #endregion


}
