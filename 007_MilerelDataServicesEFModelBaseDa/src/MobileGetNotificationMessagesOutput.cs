/*
 * Holds two nullable result flags, a key pair and a list of MobileMessage items as an Entity
 * Framework entity object that XmlSerializer and the data-contract serializer can both write.
 * Scalar setters skip unchanged values, check them through StructuralObject.SetValidValue and wrap
 * each write in change notifications. The list is kept by the relationship manager rather than in
 * a field, so reading it and replacing it both go through a relationship name and role that must
 * match.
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
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetNotificationMessagesOutput")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class MobileGetNotificationMessagesOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetNotificationMessagesOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetNotificationMessagesOutput CreateMobileGetNotificationMessagesOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean NoDataFound, global::System.Boolean operationResult)
        {
            // Both flags arrive as plain Booleans and are wrapped into nullable properties, so an
            // object built here starts with both set. Nothing ties them together, so any
            // combination, such as true for both, is accepted.
            MobileGetNotificationMessagesOutput mobileGetNotificationMessagesOutput = new MobileGetNotificationMessagesOutput();
            // A null key equals the field's starting null, so the setter returns before its
            // non-null check and the key stays null.
            mobileGetNotificationMessagesOutput.InternalKey = InternalKey;
            mobileGetNotificationMessagesOutput.NavigationKey = NavigationKey;
            mobileGetNotificationMessagesOutput.NoDataFound = NoDataFound;
            mobileGetNotificationMessagesOutput.operationResult = operationResult;
            return mobileGetNotificationMessagesOutput;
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
                // String != compares contents; assigning an equal string leaves the field and
                // listeners untouched.
                if (_InternalKey != value)
                {
                    // Runs before the write so the change tracker can keep the old value as the
                    // original; once tracked outside the Added state, changing this key member is
                    // refused.
                    ReportPropertyChanging("InternalKey");
                    // Passing false throws a ConstraintException on null, matching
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
        public Nullable<global::System.Boolean> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                // Lifted comparison: with the field holding true, assigning true does nothing,
                // while assigning false or null fires both notifications and stores the new value.
                if (_NoDataFound != value)
                {
                    ReportPropertyChanging("NoDataFound");
                    _NoDataFound = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                }
            }
        }
        private Nullable<global::System.Boolean> _NoDataFound;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion
    
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("NotificationList")]
        [XmlArrayItem(ElementName="MobileMessage", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMessage))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileMessage")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMessage> NotificationList
        {
            // XmlSerializer writes this as a NotificationList element with one MobileMessage child
            // per item. SOAP encoding skips it, and the data-contract serializer includes it.
            get
            {
                // Each read asks the relationship manager for the collection under this
                // relationship name and the MobileMessage role. The manager creates it on first
                // request and hands back the same one afterwards.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMessage>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileMessage");
            }
            set
            {
                // Null is ignored and the current list stays. A non-null collection is registered
                // under the same relationship name and role as the getter, so the two string pairs
                // must match.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMessage>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileMessage", value);
                }
            }
        }
        #endregion
    }
}
