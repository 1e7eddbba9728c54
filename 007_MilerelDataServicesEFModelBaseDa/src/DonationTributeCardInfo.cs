/*
 * Holds one record as an Entity Framework entity with a string key, an order number and line, the
 * acknowledgement recipient's name, company, email and postal address, a message and a nullable
 * result flag, plus a link to a single TributeCardInput. The static factory builds an instance by
 * sending each value through the property setters, so it gets the same checks and notifications as
 * any later edit. Each scalar setter compares the old and new values. Only on a change does it
 * call ReportPropertyChanging, store the value through StructuralObject.SetValidValue, then call
 * ReportPropertyChanged. The two navigation properties reach the TributeCardInput end through the
 * relationship manager by the same relationship and role names. DataContract with IsReference lets
 * data-contract serialization keep shared references and cycles.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DonationTributeCardInfo")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class DonationTributeCardInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new DonationTributeCardInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="TributeAcknowledgementToEmailAddress">Initial value of the TributeAcknowledgementToEmailAddress property.</param>
        /// <param name="TributeAcknowledgementToPrefixString">Initial value of the TributeAcknowledgementToPrefixString property.</param>
        /// <param name="TributeAcknowledgementToFirstName">Initial value of the TributeAcknowledgementToFirstName property.</param>
        /// <param name="TributeAcknowledgementToLastName">Initial value of the TributeAcknowledgementToLastName property.</param>
        /// <param name="TributeAcknowledgementToAddress1">Initial value of the TributeAcknowledgementToAddress1 property.</param>
        /// <param name="TributeAcknowledgementToAddress2">Initial value of the TributeAcknowledgementToAddress2 property.</param>
        /// <param name="TributeAcknowledgementToCity">Initial value of the TributeAcknowledgementToCity property.</param>
        /// <param name="TributeAcknowledgementToState">Initial value of the TributeAcknowledgementToState property.</param>
        /// <param name="TributeAcknowledgementToPostalCode">Initial value of the TributeAcknowledgementToPostalCode property.</param>
        /// <param name="TributeAcknowledgementToCountryCodeString">Initial value of the TributeAcknowledgementToCountryCodeString property.</param>
        /// <param name="TributeMessage">Initial value of the TributeMessage property.</param>
        /// <param name="TributeAcknowledgementToCompanyName">Initial value of the TributeAcknowledgementToCompanyName property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static DonationTributeCardInfo CreateDonationTributeCardInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.String TributeAcknowledgementToEmailAddress, global::System.String TributeAcknowledgementToPrefixString, global::System.String TributeAcknowledgementToFirstName, global::System.String TributeAcknowledgementToLastName, global::System.String TributeAcknowledgementToAddress1, global::System.String TributeAcknowledgementToAddress2, global::System.String TributeAcknowledgementToCity, global::System.String TributeAcknowledgementToState, global::System.String TributeAcknowledgementToPostalCode, global::System.String TributeAcknowledgementToCountryCodeString, global::System.String TributeMessage, global::System.String TributeAcknowledgementToCompanyName, global::System.Boolean operationResult)
        {
            // The new instance starts with every backing field null, so each assignment below
            // reaches its setter's change guard with null as the old value. Nothing here adds the
            // object to a context, so attaching or adding it is up to the caller.
            DonationTributeCardInfo donationTributeCardInfo = new DonationTributeCardInfo();
            // The key is set through its setter. A non-null string passes the guard and is checked
            // by SetValidValue with nullability off. A null key meets a field that is still null,
            // so the guard is false and neither the check nor any notification runs.
            donationTributeCardInfo.InternalKey = InternalKey;
            donationTributeCardInfo.NavigationKey = NavigationKey;
            donationTributeCardInfo.OrderNumber = OrderNumber;
            // The Int32 argument widens implicitly to the Nullable<Int32> property, so the factory
            // cannot leave OrderLineNumber null. For example 3 arrives as 3, the guard sees null
            // != 3, and the value is stored and reported. A null line number can only come from
            // setting the property afterwards.
            donationTributeCardInfo.OrderLineNumber = OrderLineNumber;
            // The recipient fields from here on are nullable strings. A null argument matches the
            // null field, skips the setter body, and leaves the value null without raising any
            // change notification.
            donationTributeCardInfo.TributeAcknowledgementToEmailAddress = TributeAcknowledgementToEmailAddress;
            donationTributeCardInfo.TributeAcknowledgementToPrefixString = TributeAcknowledgementToPrefixString;
            donationTributeCardInfo.TributeAcknowledgementToFirstName = TributeAcknowledgementToFirstName;
            donationTributeCardInfo.TributeAcknowledgementToLastName = TributeAcknowledgementToLastName;
            donationTributeCardInfo.TributeAcknowledgementToAddress1 = TributeAcknowledgementToAddress1;
            donationTributeCardInfo.TributeAcknowledgementToAddress2 = TributeAcknowledgementToAddress2;
            donationTributeCardInfo.TributeAcknowledgementToCity = TributeAcknowledgementToCity;
            donationTributeCardInfo.TributeAcknowledgementToState = TributeAcknowledgementToState;
            donationTributeCardInfo.TributeAcknowledgementToPostalCode = TributeAcknowledgementToPostalCode;
            donationTributeCardInfo.TributeAcknowledgementToCountryCodeString = TributeAcknowledgementToCountryCodeString;
            donationTributeCardInfo.TributeMessage = TributeMessage;
            donationTributeCardInfo.TributeAcknowledgementToCompanyName = TributeAcknowledgementToCompanyName;
            // The Boolean widens to Nullable<Boolean>. Even false is stored and reported, because
            // the lifted comparison null != false is true.
            donationTributeCardInfo.operationResult = operationResult;
            return donationTributeCardInfo;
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
            // Reads the backing field directly. Nothing here queries the store or the relationship
            // manager.
            get
            {
                return _InternalKey;
            }
            // The factory and later edits both use this setter. No validation happens unless the
            // value actually changes.
            set
            {
                // String != compares contents, so a different string instance with the same
                // characters counts as no change and raises no notifications. Only a real change
                // reaches the three lines below.
                if (_InternalKey != value)
                {
                    // Announcing the change before the write and confirming it after brackets the
                    // assignment, so change tracking sees the old value first and the new one
                    // afterwards.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException for null,
                    // which keeps the key non-null as the attribute declares. Any other string is
                    // returned and stored as given.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key. It stays null until a non-null value is assigned
        /// through the setter.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same change guard as the key, but here null can replace a value: going from "A"
                // to null is a change, and it is stored and reported.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, matching IsNullable=true on the attribute.
                    // Every string property in this class passes true except InternalKey.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    // Raised after the field holds the new value, so a listener that reads
                    // NavigationKey at this point sees the update.
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // OrderNumber is a string while OrderLineNumber is a nullable integer, so the two
                // are compared and validated differently even though the factory sets them
                // together.
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                // Returns the nullable value as stored. Callers must handle null, which appears
                // when the property was never set or was cleared.
                return _OrderLineNumber;
            }
            set
            {
                // Lifted != on Nullable<Int32> treats null as a value. Going from null to 5 or
                // from 5 to 6 counts as a change. Going from 5 to 5 or from null to null does not,
                // and raises no notifications.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    // The nullable-value overload of SetValidValue takes no nullability flag and
                    // returns the value unchanged, so null is accepted here.
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        /// <summary>
        /// Stays null when the entity is built with the parameterless constructor and the property
        /// is never assigned.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TributeAcknowledgementToEmailAddress
        {
            get
            {
                return _TributeAcknowledgementToEmailAddress;
            }
            set
            {
                if (_TributeAcknowledgementToEmailAddress != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToEmailAddress");
                    // The recipient email, name, company and address properties all follow this
                    // pattern. Apart from the nullable-string rule, no format or length check is
                    // applied here.
                    _TributeAcknowledgementToEmailAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToEmailAddress");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToEmailAddress;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TributeAcknowledgementToPrefixString
        {
            get
            {
                return _TributeAcknowledgementToPrefixString;
            }
            set
            {
                // An empty prefix string is stored as empty; SetValidValue does not turn it into
                // null.
                if (_TributeAcknowledgementToPrefixString != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToPrefixString");
                    _TributeAcknowledgementToPrefixString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToPrefixString");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToPrefixString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToFirstName
        {
            get
            {
                return _TributeAcknowledgementToFirstName;
            }
            set
            {
                if (_TributeAcknowledgementToFirstName != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToFirstName");
                    _TributeAcknowledgementToFirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToFirstName");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToFirstName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TributeAcknowledgementToLastName
        {
            get
            {
                return _TributeAcknowledgementToLastName;
            }
            set
            {
                if (_TributeAcknowledgementToLastName != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToLastName");
                    _TributeAcknowledgementToLastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToLastName");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToLastName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TributeAcknowledgementToAddress1
        {
            get
            {
                return _TributeAcknowledgementToAddress1;
            }
            set
            {
                if (_TributeAcknowledgementToAddress1 != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToAddress1");
                    _TributeAcknowledgementToAddress1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToAddress1");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToAddress1;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TributeAcknowledgementToAddress2
        {
            get
            {
                return _TributeAcknowledgementToAddress2;
            }
            set
            {
                // Address2 is nullable like Address1, so it may stay null when only one address
                // line is given.
                if (_TributeAcknowledgementToAddress2 != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToAddress2");
                    _TributeAcknowledgementToAddress2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToAddress2");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToAddress2;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToCity
        {
            get
            {
                return _TributeAcknowledgementToCity;
            }
            set
            {
                if (_TributeAcknowledgementToCity != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToCity");
                    _TributeAcknowledgementToCity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToCity");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToCity;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TributeAcknowledgementToState
        {
            get
            {
                return _TributeAcknowledgementToState;
            }
            set
            {
                // State is stored as text; with true, SetValidValue accepts null, empty or any
                // length.
                if (_TributeAcknowledgementToState != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToState");
                    _TributeAcknowledgementToState = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToState");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToState;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToPostalCode
        {
            get
            {
                return _TributeAcknowledgementToPostalCode;
            }
            set
            {
                if (_TributeAcknowledgementToPostalCode != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToPostalCode");
                    // The postal code is a string, so any format is accepted once the value
                    // differs from the stored one.
                    _TributeAcknowledgementToPostalCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToPostalCode");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToPostalCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToCountryCodeString
        {
            get
            {
                return _TributeAcknowledgementToCountryCodeString;
            }
            set
            {
                if (_TributeAcknowledgementToCountryCodeString != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToCountryCodeString");
                    // The country code is held as free text like the other address parts; nothing
                    // here checks it against a list of codes.
                    _TributeAcknowledgementToCountryCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToCountryCodeString");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToCountryCodeString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TributeMessage
        {
            get
            {
                return _TributeMessage;
            }
            set
            {
                if (_TributeMessage != value)
                {
                    ReportPropertyChanging("TributeMessage");
                    // Like the other strings, the message may be null or empty, and assigning the
                    // same text again raises no notification.
                    _TributeMessage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeMessage");
                }
            }
        }
        private global::System.String _TributeMessage;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TributeAcknowledgementToCompanyName
        {
            get
            {
                return _TributeAcknowledgementToCompanyName;
            }
            set
            {
                // The company name is compared and stored like the personal name fields, and
                // changing it does not affect any other property.
                if (_TributeAcknowledgementToCompanyName != value)
                {
                    ReportPropertyChanging("TributeAcknowledgementToCompanyName");
                    _TributeAcknowledgementToCompanyName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeAcknowledgementToCompanyName");
                }
            }
        }
        private global::System.String _TributeAcknowledgementToCompanyName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            // Returns null when no result has been set, which is different from false. Check
            // HasValue before reading Value.
            get
            {
                return _operationResult;
            }
            set
            {
                // For the nullable Boolean, going from null to false or from true to false is a
                // change. Going from false to false or from null to null is not.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    // Stored through the nullable overload, so null, true and false are all
                    // accepted.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Null until assigned, but the factory never leaves it null because its parameter is a
        /// plain Boolean.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "TributeCardInputTributeDetailToDonationTributeCardInfo", "TributeCardInput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInput TributeDetail
        {
            // Returns the TributeCardInput currently held by the reference for this relationship,
            // or null when the reference holds none. The lookup goes through the relationship
            // manager rather than a field, so this class caches nothing.
            get
            {
                // The two literals join into the namespace, a dot and the relationship name given
                // in the attribute above. The role name matches the attribute's target role. All
                // four accessors here use the same joined name and role; if one differed, it would
                // address a different relationship end.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInput>("Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInputTributeDetail" +
                        "ToDonationTributeCardInfo", "TributeCardInput").Value;
            }
            // Setting Value links this entity to the given TributeCardInput through the
            // relationship manager. Setting null clears the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInput>("Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInputTributeDetail" +
                        "ToDonationTributeCardInfo", "TributeCardInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInput> TributeDetailReference
        {
            // Returns the EntityReference object itself. Callers need it for Load, IsLoaded or
            // EntityKey, which the plain navigation property cannot reach.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInput>("Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInputTributeDetail" +
                        "ToDonationTributeCardInfo", "TributeCardInput");
            }
            set
            {
                // A null assignment is ignored and leaves the current reference in place. A
                // non-null reference object is handed to InitializeRelatedReference, which
                // connects it to this entity. This is how a reference supplied from outside, such
                // as one produced by data-contract deserialization under the DataMember attribute,
                // gets attached.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInput>("Milerel.DataServices.EF.Model.Base.DataModel.TributeCardInputTributeDetail" +
                            "ToDonationTributeCardInfo", "TributeCardInput", value);
                }
            }
        }

        #endregion
    }
}
