/*
 * Defines three entity classes for the OBNORA data model, tied to Entity Framework through
 * attributes, each deriving from BusinessEntity and exposing its columns as change-reporting
 * properties. Each scalar setter follows the same path: compare the new value with the backing
 * field, and only if they differ call ReportPropertyChanging, pass the value through
 * StructuralObject.SetValidValue, store it, then call ReportPropertyChanged.
 * CustomerAddressesInput is keyed by InternalKey and reaches its MobileDeleteAddressInput rows
 * through the relationship manager rather than a field. CustomerAddressStructure has a two-part
 * key of CountryCode and FieldName, and CustomerCreditCard is keyed by a 64-bit
 * CustomerCreditCardId. Each class has a static factory that builds an empty instance and assigns
 * through the same setters, so its assignments report changes and run the same null checks as
 * later writes.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerAddressesInput")]
    public class CustomerAddressesInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CustomerAddressesInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="addedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static CustomerAddressesInput CreateCustomerAddressesInput(global::System.String internalKey, global::System.String navigationKey, global::System.String addedOrModifiedBy)
        {
            // Built with the parameterless constructor, so every backing field starts at its
            // default, null for each string, until the setters below run.
            CustomerAddressesInput customerAddressesInput = new CustomerAddressesInput();
            // Assigning through the setter rather than the field means a null internalKey throws
            // here, because InternalKey rejects null; the two assignments after it are then never
            // reached.
            customerAddressesInput.InternalKey = internalKey;
            // NavigationKey accepts null, and on a fresh object its field is already null, so
            // passing null makes the inequality test false and no change is reported at all.
            customerAddressesInput.NavigationKey = navigationKey;
            customerAddressesInput.AddedOrModifiedBy = addedOrModifiedBy;
            // The Addresses collection is not set here; it is obtained from the relationship
            // manager the first time it is read.
            return customerAddressesInput;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                // Returns the stored field directly; the value only changes through the setter
                // below.
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, not references, so assigning "A1" over an
                // existing "A1" skips both notifications and the validation call.
                if (_InternalKey != value)
                {
                    // Raised before the field changes, so anything listening can still read the
                    // old key value at this point.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the value as non-nullable, in line with IsNullable=false
                    // on the attribute: SetValidValue throws for null before the assignment, so
                    // the field keeps its previous key.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Raised only once the field holds the new value, so this notice always
                    // follows a completed write and is skipped if validation threw.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key of CustomerAddressesInput; it stays null until the
        /// factory or a caller assigns a value.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                // Plain read of the backing field; null is a legal result here because the
                // property is declared nullable.
                return _NavigationKey;
            }
            set
            {
                // With both sides null the comparison is equal, so clearing an already empty
                // NavigationKey produces no change notices.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through unchanged, so assigning null to a set
                    // NavigationKey stores null and reports the change.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the non-key NavigationKey value; null is allowed.
        /// </summary>
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// There are no comments for Property AddedOrModifiedBy in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                // Returns whatever was last stored, including null, since the property allows it.
                return _AddedOrModifiedBy;
            }
            set
            {
                // Same guard as the other setters: an unchanged value, such as "user1" assigned
                // twice, reports nothing the second time.
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // The true argument permits null, so this property can be cleared by assigning
                    // null.
                    _AddedOrModifiedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        /// <summary>
        /// Backing field for AddedOrModifiedBy, which the factory fills from its third argument.
        /// </summary>
        private global::System.String _AddedOrModifiedBy;
        #endregion
        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileDeleteAddressInput", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDeleteAddressInput))]
        [global::System.Xml.Serialization.XmlArrayAttribute("Addresses")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerAddressesInputAddressesToMobileDeleteAddressInput", "MobileDeleteAddressInput")]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDeleteAddressInput> Addresses
        {
            get
            {
                // The collection is not stored on this object; each read asks the relationship
                // manager for the collection bound to this relationship name and the
                // MobileDeleteAddressInput role, so both strings must match the model exactly.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDeleteAddressInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "MobileDeleteAddressInput");
            }
            // The relationship name and role passed on the next lines must be the same as the ones
            // the getter uses, or the supplied collection would be attached to a different
            // relationship than the one read back.
            set
            {
                // A null assignment is ignored rather than clearing the relationship, so setting
                // Addresses to null leaves the existing collection in place.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDeleteAddressInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "MobileDeleteAddressInput", value);
                }
            }
        }
        #endregion
    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerAddressStructure")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class CustomerAddressStructure : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CustomerAddressStructure object.
        /// </summary>
        /// <param name="countryCode">Initial value of the CountryCode property.</param>
        /// <param name="fieldName">Initial value of the FieldName property.</param>
        /// <param name="activeFlag">Initial value of the ActiveFlag property.</param>
        /// <param name="caption">Initial value of the Caption property.</param>
        /// <param name="delimiter">Initial value of the Delimiter property.</param>
        /// <param name="labelFlag">Initial value of the LabelFlag property.</param>
        /// <param name="lineNumber">Initial value of the LineNumber property.</param>
        /// <param name="maxLength">Initial value of the MaxLength property.</param>
        /// <param name="position">Initial value of the Position property.</param>
        /// <param name="requiredFlag">Initial value of the RequiredFlag property.</param>
        /// <param name="screenFlag">Initial value of the ScreenFlag property.</param>
        public static CustomerAddressStructure CreateCustomerAddressStructure(global::System.String countryCode, global::System.String fieldName, global::System.Boolean activeFlag, global::System.String caption, global::System.String delimiter, global::System.Boolean labelFlag, global::System.Int32 lineNumber, global::System.Int32 maxLength, global::System.Int32 position, global::System.Boolean requiredFlag, global::System.Boolean screenFlag)
        {
            // Starts from default fields, so the key parts and all flags are null before the
            // assignments that follow.
            CustomerAddressStructure customerAddressStructure = new CustomerAddressStructure();
            // CountryCode is the first half of the composite key and rejects null, so a null
            // countryCode throws here and stops the rest of the factory.
            customerAddressStructure.CountryCode = countryCode;
            // FieldName is the second half of the key and also rejects null; together with
            // CountryCode it identifies one row.
            customerAddressStructure.FieldName = fieldName;
            // The factory takes a plain bool, which converts implicitly to bool?, so a
            // factory-built object never has a null ActiveFlag; only later assignments can make it
            // null.
            customerAddressStructure.ActiveFlag = activeFlag;
            customerAddressStructure.Caption = caption;
            customerAddressStructure.Delimiter = delimiter;
            customerAddressStructure.LabelFlag = labelFlag;
            // The int argument converts implicitly to int?, so LineNumber, MaxLength and Position
            // always start with a value, for example LineNumber 2 rather than null.
            customerAddressStructure.LineNumber = lineNumber;
            customerAddressStructure.MaxLength = maxLength;
            customerAddressStructure.Position = position;
            customerAddressStructure.RequiredFlag = requiredFlag;
            customerAddressStructure.ScreenFlag = screenFlag;
            // Returns the object with every scalar property assigned, each assignment having
            // passed through its setter's change reports.
            return customerAddressStructure;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// There are no comments for Property CountryCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                // Returns the first key part as stored; it can only be null on an object created
                // without the factory.
                return _CountryCode;
            }
            set
            {
                // Key values go through the same comparison as other properties, so reassigning
                // the current country code does nothing.
                if (_CountryCode != value)
                {
                    ReportPropertyChanging("CountryCode");
                    // The false argument makes SetValidValue reject null, keeping both key parts
                    // non-null once set.
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CountryCode");
                }
            }
        }
        /// <summary>
        /// Backing field for the first part of the composite key.
        /// </summary>
        private global::System.String _CountryCode;
        
        /// <summary>
        /// There are no comments for Property FieldName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FieldName
        {
            get
            {
                return _FieldName;
            }
            set
            {
                // A changed field name is reported like any other property, even though it is part
                // of the key.
                if (_FieldName != value)
                {
                    ReportPropertyChanging("FieldName");
                    // Null is rejected here as for CountryCode, so neither key part can be cleared
                    // through the setter.
                    _FieldName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("FieldName");
                }
            }
        }
        /// <summary>
        /// Backing field for the second part of the composite key.
        /// </summary>
        private global::System.String _FieldName;
        
        /// <summary>
        /// There are no comments for Property ActiveFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                // Returns a bool?, so callers must handle null when the object was not created
                // through the factory.
                return _ActiveFlag;
            }
            set
            {
                // The lifted inequality treats null and false as different, so assigning false
                // over null reports a change, while null over null does not.
                if (_ActiveFlag != value)
                {
                    ReportPropertyChanging("ActiveFlag");
                    // The nullable overload of SetValidValue takes no null flag and stores the
                    // value as given, null included.
                    _ActiveFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        /// <summary>
        /// Backing field; null means no flag value has been assigned.
        /// </summary>
        private Nullable<global::System.Boolean> _ActiveFlag;
        
        /// <summary>
        /// There are no comments for Property Caption in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Caption
        {
            get
            {
                return _Caption;
            }
            set
            {
                // Caption accepts null, so this guard is the only thing deciding whether notices
                // are raised.
                if (_Caption != value)
                {
                    ReportPropertyChanging("Caption");
                    // The true argument allows null, so a caption can be removed by assigning
                    // null.
                    _Caption = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Caption");
                }
            }
        }
        /// <summary>
        /// Backing field for Caption; null is allowed.
        /// </summary>
        private global::System.String _Caption;
        
        /// <summary>
        /// There are no comments for Property Delimiter in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Delimiter
        {
            get
            {
                return _Delimiter;
            }
            set
            {
                // Content comparison again: assigning "," over "," raises nothing.
                if (_Delimiter != value)
                {
                    ReportPropertyChanging("Delimiter");
                    // Null is allowed, so the delimiter can be empty in the null sense after this
                    // call.
                    _Delimiter = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Delimiter");
                }
            }
        }
        /// <summary>
        /// Backing field for Delimiter.
        /// </summary>
        private global::System.String _Delimiter;
        
        /// <summary>
        /// There are no comments for Property LabelFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> LabelFlag
        {
            get
            {
                return _LabelFlag;
            }
            set
            {
                // Lifted comparison on bool?: true to false reports a change, and so does true to
                // null.
                if (_LabelFlag != value)
                {
                    ReportPropertyChanging("LabelFlag");
                    // Stores the nullable flag without a nullability check.
                    _LabelFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LabelFlag");
                }
            }
        }
        /// <summary>
        /// Backing field for LabelFlag; set by the factory, nullable afterwards.
        /// </summary>
        private Nullable<global::System.Boolean> _LabelFlag;
        
        /// <summary>
        /// There are no comments for Property LineNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> LineNumber
        {
            get
            {
                return _LineNumber;
            }
            set
            {
                // The comparison is on int?, so 0 and null are different: assigning 0 over null is
                // reported as a change.
                if (_LineNumber != value)
                {
                    ReportPropertyChanging("LineNumber");
                    // The nullable overload returns its argument unchanged, so any int value,
                    // negative ones included, is stored as given.
                    _LineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LineNumber");
                }
            }
        }
        /// <summary>
        /// Backing field for LineNumber.
        /// </summary>
        private Nullable<global::System.Int32> _LineNumber;
        
        /// <summary>
        /// There are no comments for Property MaxLength in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> MaxLength
        {
            get
            {
                return _MaxLength;
            }
            set
            {
                // Assigning the same length twice, for example 40 then 40, reports only the first
                // assignment.
                if (_MaxLength != value)
                {
                    ReportPropertyChanging("MaxLength");
                    // No range check happens here; the value is stored as supplied.
                    _MaxLength = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxLength");
                }
            }
        }
        /// <summary>
        /// Backing field for MaxLength.
        /// </summary>
        private Nullable<global::System.Int32> _MaxLength;
        
        /// <summary>
        /// There are no comments for Property Position in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> Position
        {
            get
            {
                return _Position;
            }
            set
            {
                // Same lifted comparison as LineNumber and MaxLength.
                if (_Position != value)
                {
                    ReportPropertyChanging("Position");
                    // Stored without a range check, like the other integer properties of this
                    // class.
                    _Position = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Position");
                }
            }
        }
        /// <summary>
        /// Backing field for Position.
        /// </summary>
        private Nullable<global::System.Int32> _Position;
        
        /// <summary>
        /// There are no comments for Property RequiredFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> RequiredFlag
        {
            get
            {
                return _RequiredFlag;
            }
            set
            {
                // A change from true to null counts as a change and is reported.
                if (_RequiredFlag != value)
                {
                    ReportPropertyChanging("RequiredFlag");
                    // Stored as given, null included.
                    _RequiredFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequiredFlag");
                }
            }
        }
        /// <summary>
        /// Backing field for RequiredFlag.
        /// </summary>
        private Nullable<global::System.Boolean> _RequiredFlag;
        
        /// <summary>
        /// There are no comments for Property ScreenFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> ScreenFlag
        {
            get
            {
                return _ScreenFlag;
            }
            set
            {
                // As with the other flags, null and false compare unequal here.
                if (_ScreenFlag != value)
                {
                    ReportPropertyChanging("ScreenFlag");
                    // Stores the nullable flag directly.
                    _ScreenFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ScreenFlag");
                }
            }
        }
        /// <summary>
        /// Backing field for ScreenFlag, the last of the flags set by the factory.
        /// </summary>
        private Nullable<global::System.Boolean> _ScreenFlag;
        #endregion
    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerCreditCard")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class CustomerCreditCard : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CustomerCreditCard object.
        /// </summary>
        /// <param name="entityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="customerCreditCardId">Initial value of the CustomerCreditCardId property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="organizationId">Initial value of the OrganizationId property.</param>
        /// <param name="organizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="creditCardType">Initial value of the CreditCardType property.</param>
        /// <param name="partialCardNumber">Initial value of the PartialCardNumber property.</param>
        /// <param name="nameOnCard">Initial value of the NameOnCard property.</param>
        /// <param name="expirationDate">Initial value of the ExpirationDate property.</param>
        /// <param name="receiptTypeCodeString">Initial value of the ReceiptTypeCodeString property.</param>
        /// <param name="cCAddress1">Initial value of the CCAddress1 property.</param>
        /// <param name="cCCity">Initial value of the CCCity property.</param>
        /// <param name="cCState">Initial value of the CCState property.</param>
        /// <param name="cCPostalCode">Initial value of the CCPostalCode property.</param>
        /// <param name="cCCountryCode">Initial value of the CCCountryCode property.</param>
        public static CustomerCreditCard CreateCustomerCreditCard(global::System.String entityGUID, global::System.Int64 customerCreditCardId, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String organizationId, global::System.String organizationUnitId, global::System.String addedBy, global::System.String changedBy, global::System.String creditCardType, global::System.String partialCardNumber, global::System.String nameOnCard, global::System.DateTime expirationDate, global::System.String receiptTypeCodeString, global::System.String cCAddress1, global::System.String cCCity, global::System.String cCState, global::System.String cCPostalCode, global::System.String cCCountryCode)
        {
            // Starts from defaults: null strings, 0 for CustomerCreditCardId and SubCustomerId,
            // and a null ExpirationDate.
            CustomerCreditCard customerCreditCard = new CustomerCreditCard();
            customerCreditCard.EntityGUID = entityGUID;
            // A key of 0 assigned to a fresh object matches the default, so the setter reports
            // nothing for that call.
            customerCreditCard.CustomerCreditCardId = customerCreditCardId;
            customerCreditCard.MasterCustomerId = masterCustomerId;
            // SubCustomerId is a plain int, so passing 0 on a new object also raises no notices.
            customerCreditCard.SubCustomerId = subCustomerId;
            customerCreditCard.OrganizationId = organizationId;
            customerCreditCard.OrganizationUnitId = organizationUnitId;
            customerCreditCard.AddedBy = addedBy;
            customerCreditCard.ChangedBy = changedBy;
            customerCreditCard.CreditCardType = creditCardType;
            customerCreditCard.PartialCardNumber = partialCardNumber;
            customerCreditCard.NameOnCard = nameOnCard;
            // The DateTime argument converts to DateTime?, so a factory-built card always has an
            // expiration date, which only a later assignment can make null.
            customerCreditCard.ExpirationDate = expirationDate;
            customerCreditCard.ReceiptTypeCodeString = receiptTypeCodeString;
            customerCreditCard.CCAddress1 = cCAddress1;
            customerCreditCard.CCCity = cCCity;
            customerCreditCard.CCState = cCState;
            customerCreditCard.CCPostalCode = cCPostalCode;
            customerCreditCard.CCCountryCode = cCCountryCode;
            // Returns the card with all eighteen properties assigned through their setters.
            return customerCreditCard;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// There are no comments for Property EntityGUID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                // Returns the stored string; it is not the entity key, which is
                // CustomerCreditCardId.
                return _EntityGUID;
            }
            set
            {
                // String comparison by content, so the same identifier text assigned again is not
                // reported.
                if (_EntityGUID != value)
                {
                    ReportPropertyChanging("EntityGUID");
                    // Null is allowed for this property.
                    _EntityGUID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Backing field for EntityGUID.
        /// </summary>
        private global::System.String _EntityGUID;
        
        /// <summary>
        /// There are no comments for Property CustomerCreditCardId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CustomerCreditCardId
        {
            get
            {
                // Returns the 64-bit entity key; it reads 0 until something assigns it.
                return _CustomerCreditCardId;
            }
            set
            {
                // Comparison of two longs, so only a different number triggers the notices.
                if (_CustomerCreditCardId != value)
                {
                    ReportPropertyChanging("CustomerCreditCardId");
                    // The Int64 overload of SetValidValue takes no null flag, since a long can't
                    // be null.
                    _CustomerCreditCardId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCreditCardId");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key of CustomerCreditCard.
        /// </summary>
        private global::System.Int64 _CustomerCreditCardId;
        
        /// <summary>
        /// There are no comments for Property MasterCustomerId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                // Returns the stored customer identifier string.
                return _MasterCustomerId;
            }
            set
            {
                // Unchanged identifiers raise no notices.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        /// <summary>
        /// Backing field for MasterCustomerId.
        /// </summary>
        private global::System.String _MasterCustomerId;
        
        /// <summary>
        /// There are no comments for Property SubCustomerId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                // Returns the int value; unlike the nullable properties, there is no null state,
                // only 0 by default.
                return _SubCustomerId;
            }
            set
            {
                // Int comparison, so setting 0 on a new object reports nothing.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// Backing field for SubCustomerId.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
        
        /// <summary>
        /// There are no comments for Property OrganizationId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // Reassigning the current organization value does nothing.
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        /// <summary>
        /// Backing field for OrganizationId.
        /// </summary>
        private global::System.String _OrganizationId;
        
        /// <summary>
        /// There are no comments for Property OrganizationUnitId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                // Same content comparison as OrganizationId.
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        /// <summary>
        /// Backing field for OrganizationUnitId.
        /// </summary>
        private global::System.String _OrganizationUnitId;
        
        /// <summary>
        /// There are no comments for Property AddedBy in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    // Reported only after the inequality check passed, like every setter here.
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        /// <summary>
        /// Backing field for AddedBy; null is allowed.
        /// </summary>
        private global::System.String _AddedBy;
        
        /// <summary>
        /// There are no comments for Property ChangedBy in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    // Reported only after the inequality check passed, like every setter here.
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        /// <summary>
        /// Backing field for ChangedBy; null is allowed.
        /// </summary>
        private global::System.String _ChangedBy;
        
        /// <summary>
        /// There are no comments for Property CreditCardType in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CreditCardType
        {
            get
            {
                return _CreditCardType;
            }
            set
            {
                if (_CreditCardType != value)
                {
                    ReportPropertyChanging("CreditCardType");
                    // Null is allowed, so the card type can be cleared.
                    _CreditCardType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardType");
                }
            }
        }
        /// <summary>
        /// Backing field for CreditCardType.
        /// </summary>
        private global::System.String _CreditCardType;
        
        /// <summary>
        /// There are no comments for Property PartialCardNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PartialCardNumber
        {
            get
            {
                return _PartialCardNumber;
            }
            set
            {
                if (_PartialCardNumber != value)
                {
                    ReportPropertyChanging("PartialCardNumber");
                    // Null is allowed, so this value can be cleared.
                    _PartialCardNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PartialCardNumber");
                }
            }
        }
        /// <summary>
        /// Backing field for PartialCardNumber.
        /// </summary>
        private global::System.String _PartialCardNumber;
        
        /// <summary>
        /// There are no comments for Property NameOnCard in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NameOnCard
        {
            get
            {
                return _NameOnCard;
            }
            set
            {
                if (_NameOnCard != value)
                {
                    ReportPropertyChanging("NameOnCard");
                    // Null is allowed, so the name can be cleared.
                    _NameOnCard = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NameOnCard");
                }
            }
        }
        /// <summary>
        /// Backing field for NameOnCard.
        /// </summary>
        private global::System.String _NameOnCard;
        
        /// <summary>
        /// There are no comments for Property ExpirationDate in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> ExpirationDate
        {
            get
            {
                return _ExpirationDate;
            }
            set
            {
                // Lifted comparison on DateTime?: two equal dates raise nothing, while a date
                // replaced by null is reported.
                if (_ExpirationDate != value)
                {
                    ReportPropertyChanging("ExpirationDate");
                    // The nullable overload stores the date as given, null included.
                    _ExpirationDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationDate");
                }
            }
        }
        /// <summary>
        /// Backing field; set by the factory, nullable afterwards.
        /// </summary>
        private Nullable<global::System.DateTime> _ExpirationDate;
        
        /// <summary>
        /// There are no comments for Property ReceiptTypeCodeString in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReceiptTypeCodeString
        {
            get
            {
                return _ReceiptTypeCodeString;
            }
            set
            {
                if (_ReceiptTypeCodeString != value)
                {
                    ReportPropertyChanging("ReceiptTypeCodeString");
                    // Null is allowed for this code string.
                    _ReceiptTypeCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptTypeCodeString");
                }
            }
        }
        /// <summary>
        /// Backing field for ReceiptTypeCodeString.
        /// </summary>
        private global::System.String _ReceiptTypeCodeString;
        
        /// <summary>
        /// There are no comments for Property CCAddress1 in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCAddress1
        {
            get
            {
                return _CCAddress1;
            }
            set
            {
                if (_CCAddress1 != value)
                {
                    ReportPropertyChanging("CCAddress1");
                    // The CC address fields each accept null through the true argument.
                    _CCAddress1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCAddress1");
                }
            }
        }
        /// <summary>
        /// Backing field for CCAddress1.
        /// </summary>
        private global::System.String _CCAddress1;
        
        /// <summary>
        /// There are no comments for Property CCCity in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCCity
        {
            get
            {
                return _CCCity;
            }
            set
            {
                if (_CCCity != value)
                {
                    ReportPropertyChanging("CCCity");
                    // Null is allowed, as for the other CC address fields.
                    _CCCity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCCity");
                }
            }
        }
        /// <summary>
        /// Backing field for CCCity.
        /// </summary>
        private global::System.String _CCCity;
        
        /// <summary>
        /// There are no comments for Property CCState in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCState
        {
            get
            {
                return _CCState;
            }
            set
            {
                if (_CCState != value)
                {
                    ReportPropertyChanging("CCState");
                    // Null is allowed, as for the other CC address fields.
                    _CCState = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCState");
                }
            }
        }
        /// <summary>
        /// Backing field for CCState.
        /// </summary>
        private global::System.String _CCState;
        
        /// <summary>
        /// There are no comments for Property CCPostalCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCPostalCode
        {
            get
            {
                return _CCPostalCode;
            }
            set
            {
                if (_CCPostalCode != value)
                {
                    ReportPropertyChanging("CCPostalCode");
                    // Null is allowed, as for the other CC address fields.
                    _CCPostalCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCPostalCode");
                }
            }
        }
        /// <summary>
        /// Backing field for CCPostalCode.
        /// </summary>
        private global::System.String _CCPostalCode;
        
        /// <summary>
        /// There are no comments for Property CCCountryCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCCountryCode
        {
            get
            {
                return _CCCountryCode;
            }
            set
            {
                if (_CCCountryCode != value)
                {
                    ReportPropertyChanging("CCCountryCode");
                    // Null is allowed; this is the last property the factory assigns.
                    _CCCountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCCountryCode");
                }
            }
        }
        /// <summary>
        /// Backing field for CCCountryCode.
        /// </summary>
        private global::System.String _CCCountryCode;
        #endregion
    }
}
