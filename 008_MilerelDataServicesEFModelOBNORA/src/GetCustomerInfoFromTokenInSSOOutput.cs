/*
 * Holds the reply to the token lookup: the required InternalKey, an optional NavigationKey, a
 * customer identifier string and a nullable operationResult flag. Values arrive through the
 * factory or individual sets. Each setter runs the same compare, report, validate and store steps
 * against its own backing field.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// There are no comments for GetCustomerInfoFromTokenInSSOOutput in the schema.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerInfoFromTokenInSSOOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class GetCustomerInfoFromTokenInSSOOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCustomerInfoFromTokenInSSOOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CustomerIdentifier">Initial value of the CustomerIdentifier property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCustomerInfoFromTokenInSSOOutput CreateGetCustomerInfoFromTokenInSSOOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CustomerIdentifier, global::System.Boolean operationResult)
        {
            // Each field of the new instance starts at its default, which is null for the strings
            // and for the nullable flag, before the setters below overwrite them.
            GetCustomerInfoFromTokenInSSOOutput getCustomerInfoFromTokenInSSOOutput = new GetCustomerInfoFromTokenInSSOOutput();
            getCustomerInfoFromTokenInSSOOutput.InternalKey = InternalKey;
            getCustomerInfoFromTokenInSSOOutput.NavigationKey = NavigationKey;
            getCustomerInfoFromTokenInSSOOutput.CustomerIdentifier = CustomerIdentifier;
            // The non-nullable Boolean parameter widens to Nullable<bool>, so after this call
            // operationResult is true or false, never null. Assigning false over the initial null
            // still raises notifications, because null != false.
            getCustomerInfoFromTokenInSSOOutput.operationResult = operationResult;
            return getCustomerInfoFromTokenInSSOOutput;
        }

        #endregion
    
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("InternalKey");
                    // SetValidValue with false throws ConstraintException on null, keeping the key
                    // non-null once it has held a value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerIdentifier
        {
            get
            {
                return _CustomerIdentifier;
            }
            set
            {
                if (_CustomerIdentifier != value)
                {
                    this.ReportPropertyChanging("CustomerIdentifier");
                    // CustomerIdentifier allows null, so a reply object can carry a success flag
                    // with no identifier. Nothing here ties the two properties together.
                    _CustomerIdentifier = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CustomerIdentifier");
                }
            }
        }
        private global::System.String _CustomerIdentifier;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Compares lifted Nullable<bool> values. True over true, or null over null, skips
                // the set; any other pair goes on to the notifications.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null on an instance made without the factory until operationResult is assigned.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion
    }
}
