// Entity class that this model names; it was declared only in the Base model, from which it is taken.


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Client Data class containing the fields and relationships defined in the MobileMessage Entity of the DataModel
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileMessage")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileMessage : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileMessage object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="Description">Initial value of the Description property.</param>
		/// <param name="DescriptionDetails">Initial value of the DescriptionDetails property.</param>
		/// <param name="HyperLink">Initial value of the HyperLink property.</param>
		/// <param name="LinkLabel">Initial value of the LinkLabel property.</param>
		/// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
		/// <param name="MessageID">Initial value of the MessageID property.</param>
		/// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
		/// <param name="StartDate">Initial value of the StartDate property.</param>
        public static MobileMessage CreateMobileMessage(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Description, global::System.String DescriptionDetails, global::System.String HyperLink, global::System.String LinkLabel, global::System.String MasterCustomerID, global::System.Int32 MessageID, global::System.Int32 SubCustomerID, global::System.String StartDate)
        {
            // Builds the entity with the parameterless constructor and then goes through each
            // public setter rather than the backing fields, so every value gets the same change
            // reports and null check that a later edit would.
            MobileMessage mobileMessage = new MobileMessage();
            // InternalKey is the entity key and the only property set with nullability off, but on
            // a fresh object its field is already null, so passing null here makes the setter's
            // comparison equal and skips SetValidValue: the factory then returns an object whose
            // key is still null, without throwing.
            mobileMessage.InternalKey = InternalKey;
            mobileMessage.NavigationKey = NavigationKey;
            mobileMessage.Description = Description;
            mobileMessage.DescriptionDetails = DescriptionDetails;
            mobileMessage.HyperLink = HyperLink;
            mobileMessage.LinkLabel = LinkLabel;
            mobileMessage.MasterCustomerID = MasterCustomerID;
            // The Int32 argument widens implicitly to the Nullable<Int32> property, so an entity
            // from this factory always has MessageID.HasValue true (passing 7 gives MessageID ==
            // 7); the same holds for SubCustomerID on the next line, and null is only reachable by
            // setting the property afterwards.
            mobileMessage.MessageID = MessageID;
            mobileMessage.SubCustomerID = SubCustomerID;
            mobileMessage.StartDate = StartDate;
            // Only the ten scalar values are copied in; the NotificationList relationship is left
            // untouched by the factory.
            return mobileMessage;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Returns the backing field as stored; reading does not go through change tracking or
            // the relationship manager.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string (for example
                // "A1" over "A1") sends no reports and marks nothing as changed; only a real
                // change gets past this check.
                if (_InternalKey != value)
                {
                    // The changing report has to come before the field write and the changed
                    // report after it, so listeners see the old value and then the new one;
                    // writing the field outside this pair would hide the edit from anything that
                    // tracks changes through these calls.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes StructuralObject.SetValidValue reject null with a
                    // ConstraintException, matching IsNullable=false on the attribute; that throw
                    // comes after ReportPropertyChanging, so the field keeps its old value and
                    // ReportPropertyChanged is not reached.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Holds the key value; it is null until a non-null value has been assigned through the
        /// setter.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, matching IsNullable=true on the attribute,
                    // so this property can be cleared by assigning null.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Backing field; null both before any assignment and after an explicit null.
        /// </summary>
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    // The string given to both report calls is the property's own name and
                    // identifies to listeners which member changed, so it has to match the
                    // property name exactly.
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DescriptionDetails
        {
            get
            {
                return _DescriptionDetails;
            }
            set
            {
                if (_DescriptionDetails != value)
                {
                    ReportPropertyChanging("DescriptionDetails");
                    _DescriptionDetails = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DescriptionDetails");
                }
            }
        }
        private global::System.String _DescriptionDetails;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String HyperLink
        {
            get
            {
                return _HyperLink;
            }
            set
            {
                if (_HyperLink != value)
                {
                    ReportPropertyChanging("HyperLink");
                    // The hyperlink is stored as plain text; this setter does no format check on
                    // it.
                    _HyperLink = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HyperLink");
                }
            }
        }
        private global::System.String _HyperLink;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LinkLabel
        {
            get
            {
                return _LinkLabel;
            }
            set
            {
                if (_LinkLabel != value)
                {
                    ReportPropertyChanging("LinkLabel");
                    // LinkLabel is nullable and set independently of HyperLink; nothing here ties
                    // the two together, so either can be null while the other holds text.
                    _LinkLabel = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LinkLabel");
                }
            }
        }
        private global::System.String _LinkLabel;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    // MasterCustomerID is held as a string while SubCustomerID is a
                    // Nullable<Int32>, so code that pairs the two has to convert one of them
                    // before comparing.
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MessageID
        {
            get
            {
                return _MessageID;
            }
            set
            {
                // The lifted != on Nullable<Int32> treats two nulls as equal and null versus a
                // number as different: setting null over null does nothing, while setting 5 over
                // null, or null over 5, reports a change.
                if (_MessageID != value)
                {
                    ReportPropertyChanging("MessageID");
                    // The single-argument SetValidValue overload for a nullable value type applies
                    // no null check, so null is stored as given.
                    _MessageID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MessageID");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MessageID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        /// <summary>
        /// Defaults to null, so an object built with new rather than the factory has no
        /// SubCustomerID until one is set.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _SubCustomerID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    // StartDate is kept as text: this setter does no date parsing or format check,
                    // so any string is accepted and stored unchanged.
                    _StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private global::System.String _StartDate;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileGetNotificationMessagesOutput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutput NotificationList
        {
            // Reads through the relationship manager rather than a field: the relationship name
            // and the role name passed to GetRelatedReference select the single
            // MobileGetNotificationMessagesOutput end, and Value gives that entity or null when
            // none is attached or loaded; by its attributes the property is skipped by XML and
            // SOAP serialization but kept for DataContract serialization.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileGetNotificationMessagesOutput").Value;
            }
            // Assigning Value sets or replaces the related output entity on that reference, and
            // assigning null clears it; the relationship and role strings must stay identical to
            // those in the getter and in NotificationListReference, or they would address a
            // different end.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileGetNotificationMessagesOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutput> NotificationListReference
        {
            // Exposes the EntityReference itself for work that needs more than the related object,
            // such as loading it or reading its key; it is the same reference the NotificationList
            // property reads and writes.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileGetNotificationMessagesOutput");
            }
            set
            {
                // A null value is ignored and the current reference kept; a non-null one goes to
                // InitializeRelatedReference, which joins a reference built elsewhere (for example
                // by a DataContract deserializer, since this property is a DataMember) to this
                // entity's relationship manager.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileGetNotificationMessagesOutput", value);
                }
            }
        }

        #endregion
    }
}
