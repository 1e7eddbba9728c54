/*
 * Holds a keyed parent entity with the same five identifier properties as
 * MobileGetCustomerPreferencesInput, the status values HasException, Message and operationResult,
 * and a one-to-many collection of MobileGetCustomerPreferencesOutput children. Scalar properties
 * follow the sequence compare, report changing, validate, store, report changed. The factory fills
 * a new object by calling each setter in turn. The children are not held in a field: the
 * collection comes from the relationship manager under the association whose other side is each
 * child's CustomerPreferencesList reference. Adding a child here and setting that child's parent
 * therefore describe the same link.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// IsReference=true lets DataContract serialization write the parent once and have each child's
    /// back-link refer to it. The cycle between this collection and the children's reference
    /// requires this.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetCustomerPreferencesOutputList")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetCustomerPreferencesOutputList : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetCustomerPreferencesOutputList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="HasException">Initial value of the HasException property.</param>
        /// <param name="Message">Initial value of the Message property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetCustomerPreferencesOutputList CreateMobileGetCustomerPreferencesOutputList(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrgId, global::System.String OrgUnitId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Boolean HasException, global::System.String Message, global::System.Boolean operationResult)
        {
            // SubCustomerId, HasException and operationResult arrive as plain int and bool, so a
            // factory-built object has non-null values for all three. Message and the other
            // strings may be null.
            MobileGetCustomerPreferencesOutputList mobileGetCustomerPreferencesOutputList = new MobileGetCustomerPreferencesOutputList();
            // On a fresh object a null key is accepted without validation, because the field is
            // already null and the setter sees no change.
            mobileGetCustomerPreferencesOutputList.InternalKey = InternalKey;
            mobileGetCustomerPreferencesOutputList.NavigationKey = NavigationKey;
            mobileGetCustomerPreferencesOutputList.OrgId = OrgId;
            mobileGetCustomerPreferencesOutputList.OrgUnitId = OrgUnitId;
            mobileGetCustomerPreferencesOutputList.MasterCustomerId = MasterCustomerId;
            mobileGetCustomerPreferencesOutputList.SubCustomerId = SubCustomerId;
            mobileGetCustomerPreferencesOutputList.HasException = HasException;
            mobileGetCustomerPreferencesOutputList.Message = Message;
            mobileGetCustomerPreferencesOutputList.operationResult = operationResult;
            return mobileGetCustomerPreferencesOutputList;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the identity of the entity, and
        /// IsNullable=false matches the false passed to SetValidValue below.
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
                if (_InternalKey != value)
                {
                    // The Changing report precedes the write and the Changed report follows it, so
                    // the tracker sees the old key before it is overwritten.
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws on null, which can only occur when
                    // replacing a non-null key with null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Every backing field except the strings is nullable, so a default-constructed object
        /// reports null for SubCustomerId, HasException and operationResult until they are set.
        /// </summary>
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        private global::System.String _OrgId;
        private global::System.String _OrgUnitId;
        private global::System.String _MasterCustomerId;
        private Nullable<global::System.Int32> _SubCustomerId;
        private Nullable<global::System.Boolean> _HasException;
        private global::System.String _Message;
        private Nullable<global::System.Boolean> _operationResult;
    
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgId
        {
            get
            {
                return _OrgId;
            }
            set
            {
                if (_OrgId != value)
                {
                    ReportPropertyChanging("OrgId");
                    // Passing true accepts null, so OrgId and the other string identifiers can be
                    // cleared.
                    _OrgId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgId");
                }
            }
        }
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgUnitId
        {
            get
            {
                return _OrgUnitId;
            }
            set
            {
                if (_OrgUnitId != value)
                {
                    ReportPropertyChanging("OrgUnitId");
                    _OrgUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitId");
                }
            }
        }
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Going from null to 0 counts as a change and raises both notifications, while 0
                // to 0 does not.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The nullable overload of SetValidValue stores any int or null unchecked.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> HasException
        {
            get
            {
                return _HasException;
            }
            set
            {
                // HasException has three states: null to false is a change, while false to false
                // raises no notifications.
                if (_HasException != value)
                {
                    ReportPropertyChanging("HasException");
                    _HasException = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasException");
                }
            }
        }
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Message
        {
            get
            {
                return _Message;
            }
            set
            {
                // Strings compare by content, so setting the same Message text again does nothing.
                if (_Message != value)
                {
                    ReportPropertyChanging("Message");
                    _Message = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Message");
                }
            }
        }
    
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
                if (_operationResult != value)
                {
                    // The lower-case name is used exactly as written in both notifications and as
                    // the DataContract member name.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
    
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// SoapIgnore excludes the children from SOAP-encoded output. XmlSerializer writes them as
        /// a CustomerPreferencesList element with one MobileGetCustomerPreferencesOutput element
        /// per child. Because each child XmlIgnores its link back, no cycle is followed.
        /// </summary>
        [SoapIgnore]
        [XmlArray("CustomerPreferencesList")]
        [XmlArrayItem(ElementName = "MobileGetCustomerPreferencesOutput", Type=typeof(MobileGetCustomerPreferencesOutput))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutput")]
        public EntityCollection<MobileGetCustomerPreferencesOutput> CustomerPreferencesList
        {
            get
            {
                // Each get asks the relationship manager for the same related end, creating it on
                // demand. The relationship and role strings must therefore match the setter, the
                // model and the child's reference property.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileGetCustomerPreferencesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutput");
            }
            set
            {
                // A null assignment is ignored, so the collection cannot be replaced by null;
                // otherwise the supplied collection is attached as this end through
                // InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileGetCustomerPreferencesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetCustomerPreferencesOutputListCustomerPreferencesListToMobileGetCustomerPreferencesOutput", "MobileGetCustomerPreferencesOutput", value);
                }
            }
        }

        #endregion
    }
}
