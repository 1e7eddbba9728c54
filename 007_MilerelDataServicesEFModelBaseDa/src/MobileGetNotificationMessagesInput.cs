/*
 * Carries a key, an optional navigation key and a pair of customer identifiers as an Entity
 * Framework entity object with no related collections. Each setter compares the new value with the
 * stored one and checks it through StructuralObject.SetValidValue. It then reports the change
 * before and after the write, so a tracking context and PropertyChanged listeners see only real
 * changes. The factory sets all four values through those setters in one call.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetNotificationMessagesInput")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class MobileGetNotificationMessagesInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetNotificationMessagesInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        public static MobileGetNotificationMessagesInput CreateMobileGetNotificationMessagesInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID)
        {
            // The new object is not attached to any context, so the setter notifications here only
            // raise events. SubCustomerID arrives as a plain Int32 and is wrapped into the
            // nullable property, so an object built here always has a number there.
            MobileGetNotificationMessagesInput mobileGetNotificationMessagesInput = new MobileGetNotificationMessagesInput();
            // A null InternalKey equals the field's starting null, so the setter returns early and
            // its non-null check never runs.
            mobileGetNotificationMessagesInput.InternalKey = InternalKey;
            mobileGetNotificationMessagesInput.NavigationKey = NavigationKey;
            mobileGetNotificationMessagesInput.MasterCustomerID = MasterCustomerID;
            mobileGetNotificationMessagesInput.SubCustomerID = SubCustomerID;
            return mobileGetNotificationMessagesInput;
        }

        #endregion

        #region Properties
    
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
                // Because equal values are skipped, the non-null check below runs only when the
                // value actually differs from what is stored.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false rejects null with a ConstraintException, in line with
                    // IsNullable=false.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                // MasterCustomerID is checked only for whether null is allowed; its length and
                // format are not validated.
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted nullable comparison: 0 to 0 is skipped, while 0 to null or null to 0
                // fires both notifications. Negative numbers are accepted.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;
        #endregion
    }
}
