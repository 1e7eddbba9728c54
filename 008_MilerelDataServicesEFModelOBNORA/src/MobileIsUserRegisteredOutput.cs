/*
 * Holds the answer to a registration check as an Entity Framework entity that is also a data
 * contract: a non-nullable string key, a navigation string and two nullable flags, UserRegistered
 * and operationResult. The factory fills all four through the public setters. Each setter skips an
 * assignment equal to the stored value. A real change is wrapped in changing and changed reports
 * around StructuralObject.SetValidValue. Each flag is three-state, so false and an unset null stay
 * distinguishable.
 */
using System;
using System.Collections.Generic;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileIsUserRegisteredOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileIsUserRegisteredOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileIsUserRegisteredOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="userRegistered">Initial value of the UserRegistered property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileIsUserRegisteredOutput CreateMobileIsUserRegisteredOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean userRegistered, global::System.Boolean operationResult)
        {
            // Both flag parameters are plain bool, so a factory-built instance never has a null
            // flag. A false is stored as a real false, which the setters treat as different from
            // null.
            MobileIsUserRegisteredOutput mobileIsUserRegisteredOutput = new MobileIsUserRegisteredOutput();
            mobileIsUserRegisteredOutput.InternalKey = internalKey;
            mobileIsUserRegisteredOutput.NavigationKey = navigationKey;
            mobileIsUserRegisteredOutput.UserRegistered = userRegistered;
            mobileIsUserRegisteredOutput.operationResult = operationResult;
            return mobileIsUserRegisteredOutput;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// BusinessEntity Primary Key - Property wrapper for _InternalKey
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
                // On a fresh instance the key field is null. A null argument equals it, so the
                // setter returns without reports and without calling SetValidValue.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument forbids null, in step with IsNullable=false. Clearing an
                    // existing key is therefore rejected rather than stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// BusinessEntity Column for Navigation - Property wrapper for _NavigationKey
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
                    // Null is permitted here, so clearing the navigation string is accepted and
                    // reported like any other change.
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
        public Nullable<global::System.Boolean> UserRegistered
        {
            get
            {
                return _UserRegistered;
            }
            set
            {
                global::System.Boolean? sourceValue = value;
                global::System.Boolean? destinationValue = _UserRegistered;
                // Null, false and true are three distinct states. For null to false,
                // GetValueOrDefault gives false == false but HasValue differs, so the change is
                // reported. For true to true both parts match, and no notification is sent.
                if (!(sourceValue.GetValueOrDefault() == destinationValue.GetValueOrDefault() && sourceValue.HasValue == destinationValue.HasValue))
                {
                    ReportPropertyChanging("UserRegistered");
                    _UserRegistered = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserRegistered");
                }
            }
        }
        /// <summary>
        /// Null means no answer has been stored; the factory replaces it with a definite true or
        /// false.
        /// </summary>
        private Nullable<global::System.Boolean> _UserRegistered;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                global::System.Boolean? sourceValue = value;
                global::System.Boolean? destinationValue = _operationResult;
                if (!(sourceValue.GetValueOrDefault() == destinationValue.GetValueOrDefault() && sourceValue.HasValue == destinationValue.HasValue))
                {
                    // The string passed to both reports must keep the property's exact spelling,
                    // lower-case first letter included. Otherwise the notifications name a
                    // property that does not exist.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null until assigned; the setter's HasValue check keeps null apart from false.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

        #endregion
    }
    
    #endregion
    
}
