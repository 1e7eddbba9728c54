/*
 * Defines four Entity Framework entity classes, and every scalar setter in them follows the same
 * steps. Each setter compares the new value with the stored one and reports the property as
 * changing. It then stores the value through StructuralObject.SetValidValue and reports it as
 * changed. Two classes carry the contact fields and result flags of a web request e-mail call. The
 * other two describe a certification and a requirement detail, and the relationship manager links
 * each of them to related entities. Each class has a static factory that assigns every scalar
 * through its setter, so creation gets the same checks and notifications as later edits.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;

    /// <summary>
    /// Entity for the input of a web request e-mail call, with scalar properties only. InternalKey
    /// is the entity key, and every other property is a nullable string. IsReference = true lets
    /// the DataContract serializer write an instance reached more than once a single time and then
    /// refer back to it. The EdmEntityType name and namespace must match the conceptual model for
    /// the type to map.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "CreateWebRequestEmailInput")]
    public class CreateWebRequestEmailInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
		#region Primitive Properties
    
        /// <summary>
        /// Backing field of the entity key, written only by the setter below so that the null check
        /// and change notifications always run.
        /// </summary>
        private string _InternalKey;

        /// <summary>
        /// EntityKeyProperty = true makes this the identity of the entity. IsNullable = false here
        /// matches the false passed to SetValidValue in the setter, and the two must be kept in
        /// agreement.
        /// </summary>
        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Assigning the value already held does nothing: no notification fires, so the
                // entity is not reported as changed. String != compares contents, so a different
                // string object with the same text also counts as unchanged.
                if (_InternalKey != value)
                {
                    // Changing is reported while the field still holds the old value, and changed
                    // only after the new one is stored. Swapping the order would let listeners see
                    // the new value where they expect the old.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null by throwing, so the field
                    // keeps its old value. By that point the changing notification has already
                    // gone out, but the changed notification below is never raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _NavigationKey;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Unlike InternalKey, NavigationKey is marked as a non-key, nullable property, so
                // clearing it to null is a normal tracked change.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // True permits null, so SetValidValue hands the string back unchanged whether
                    // or not it is null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _FirstName;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                // Null over null and equal text over equal text both count as no change here, so
                // no notification fires.
                if (_FirstName != value)
                {
                    ReportPropertyChanging("FirstName");
                    // The name is stored exactly as given; SetValidValue with true does no
                    // trimming or length check.
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }
        private string _LastName;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    ReportPropertyChanging("LastName");
                    // Same handling as FirstName: any string, empty, or null is accepted.
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }
        private string _Org;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Org
        {
            get
            {
                return _Org;
            }
            set
            {
                // Org follows the same pattern as the name fields, so reassigning the current
                // value is silent.
                if (_Org != value)
                {
                    ReportPropertyChanging("Org");
                    _Org = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Org");
                }
            }
        }
        private string _Email;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Email
        {
            get
            {
                return _Email;
            }
            set
            {
                // No format check is made on the address text; the only check SetValidValue
                // applies is the null rule, and null is allowed here.
                if (_Email != value)
                {
                    ReportPropertyChanging("Email");
                    // The address is stored verbatim, so callers must validate it before assigning
                    // if a format is required.
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                }
            }
        }
        private string _Phone;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Phone
        {
            get
            {
                return _Phone;
            }
            set
            {
                // Phone is free text, so digits, spaces and symbols are all stored unchanged.
                if (_Phone != value)
                {
                    ReportPropertyChanging("Phone");
                    _Phone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Phone");
                }
            }
        }
        private string _Comments;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                // Comments may be null or of any length; no limit is enforced in this setter.
                if (_Comments != value)
                {
                    ReportPropertyChanging("Comments");
                    _Comments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                }
            }
        }
        private string _Category;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Category
        {
            get
            {
                return _Category;
            }
            set
            {
                // Category is a plain string with no list of allowed values checked here.
                if (_Category != value)
                {
                    ReportPropertyChanging("Category");
                    _Category = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Category");
                }
            }
        }

        #endregion

        #region Factory Method
    
        /// <summary>
        /// Create a new CreateWebRequestEmailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="Org">Initial value of the Org property.</param>
        /// <param name="Email">Initial value of the Email property.</param>
        /// <param name="Phone">Initial value of the Phone property.</param>
        /// <param name="Comments">Initial value of the Comments property.</param>
        /// <param name="Category">Initial value of the Category property.</param>
        public static CreateWebRequestEmailInput CreateCreateWebRequestEmailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String FirstName, global::System.String LastName, global::System.String Org, global::System.String Email, global::System.String Phone, global::System.String Comments, global::System.String Category)
        {
            // Builds the input through the public setters rather than the fields, so every
            // assignment goes through the same guard and notifications. A fresh object starts with
            // every field null, so a null argument matches the stored null and is skipped
            // entirely. That includes a null InternalKey, which is then left null without
            // SetValidValue ever seeing it. For example, passing ("k1", null, "Ana", ...) reports
            // changes for InternalKey and FirstName but not for NavigationKey.
            CreateWebRequestEmailInput createWebRequestEmailInput = new CreateWebRequestEmailInput();
            createWebRequestEmailInput.InternalKey = InternalKey;
            createWebRequestEmailInput.NavigationKey = NavigationKey;
            createWebRequestEmailInput.FirstName = FirstName;
            createWebRequestEmailInput.LastName = LastName;
            createWebRequestEmailInput.Org = Org;
            createWebRequestEmailInput.Email = Email;
            createWebRequestEmailInput.Phone = Phone;
            createWebRequestEmailInput.Comments = Comments;
            createWebRequestEmailInput.Category = Category;
            return createWebRequestEmailInput;
        }
        #endregion
    
    }
    /// <summary>
    /// Entity for the result of the web request e-mail call. It has the same InternalKey and
    /// NavigationKey pair as the input, plus two nullable flags, Success and operationResult. The
    /// attributes are listed in a different order than on the input class, which has no effect on
    /// mapping or serialization.
    /// </summary>
    [System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CreateWebRequestEmailOutput")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public class CreateWebRequestEmailOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
		#region Primitive Properties

        private string _InternalKey;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Same equality guard as on the input class. A null key is again rejected by
                // SetValidValue(value, false) whenever it differs from the stored value.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _NavigationKey;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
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
                    // NavigationKey is nullable here as well, so null passes through SetValidValue
                    // without error.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Three states: null when never set, true, or false.
        /// </summary>
        private Nullable<bool> _Success;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<bool> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                // Lifted != on Nullable<bool> treats null versus null as equal and null versus
                // false as different. So moving a fresh object from unset to false still raises
                // both notifications.
                if (_Success != value)
                {
                    ReportPropertyChanging("Success");
                    // The value-type overload of SetValidValue has no nullable flag and returns
                    // the value as given, so null is stored here without complaint.
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                }
            }
        }
        /// <summary>
        /// The property name is lower-case, and the string passed to both notifications repeats
        /// that exact spelling. A differently cased string would not name this property.
        /// </summary>
        private Nullable<bool> _operationResult;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<bool> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Same lifted comparison as Success: false to true, null to true and true to null
                // are each a change.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

        #endregion

        #region Factory Method

        /// <summary>
        /// Create a new CreateWebRequestEmailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CreateWebRequestEmailOutput CreateCreateWebRequestEmailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
        {
            // Success and operationResult arrive as plain bool, so an object built here always has
            // both flags set and never null. For example, ("k1", null, true, false) yields
            // InternalKey "k1", NavigationKey null, Success true and operationResult false. Both
            // flags raise notifications because each moves away from null. To leave a flag unset,
            // assign null after creation.
            CreateWebRequestEmailOutput createWebRequestEmailOutput = new CreateWebRequestEmailOutput();
            createWebRequestEmailOutput.InternalKey = InternalKey;
            createWebRequestEmailOutput.NavigationKey = NavigationKey;
            createWebRequestEmailOutput.Success = Success;
            createWebRequestEmailOutput.operationResult = operationResult;
            return createWebRequestEmailOutput;
        }
        #endregion
    
    }
    /// <summary>
    /// GetCertificationRequirements - Crt Cus Certification Info
    /// </summary>
    [System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CrtCusCertificationInfo")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public class CrtCusCertificationInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
		#region Primitive Properties
    
        /// <summary>
        /// Backing field of the key for the certification entity. That entity holds ids and codes
        /// with their descriptions, four dates, a remaining-requirements count and an
        /// operationResult flag. It also has a Requirements collection and a Certifications
        /// reference, both kept by the relationship manager. As in the other classes, the key must
        /// not be null.
        /// </summary>
        private string _InternalKey;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal key values, compared by string contents, skip both notifications and leave
                // tracking untouched.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _NavigationKey;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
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
        /// A non-nullable long, so before any assignment it holds 0. Being a value type, it can
        /// never be null whatever the attribute says.
        /// </summary>
        private long _CertificationId;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public long CertificationId
        {
            get
            {
                return _CertificationId;
            }
            set
            {
                // On a fresh instance, assigning 0 matches the default, so no notification fires;
                // any other value raises both.
                if (_CertificationId != value)
                {
                    ReportPropertyChanging("CertificationId");
                    // The long overload returns the value unchanged, with no range check, so a
                    // negative or zero id is stored as given.
                    _CertificationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CertificationId");
                }
            }
        }
        private string _CertificationCodeDescription;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CertificationCodeDescription
        {
            get
            {
                return _CertificationCodeDescription;
            }
            set
            {
                if (_CertificationCodeDescription != value)
                {
                    ReportPropertyChanging("CertificationCodeDescription");
                    // The description is held separately from CertificationCode, and nothing here
                    // keeps the two in step.
                    _CertificationCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationCodeDescription");
                }
            }
        }
        private string _CertificationStatusCode;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CertificationStatusCode
        {
            get
            {
                return _CertificationStatusCode;
            }
            set
            {
                if (_CertificationStatusCode != value)
                {
                    ReportPropertyChanging("CertificationStatusCode");
                    // The status code is stored as an unchecked string, alongside the separate
                    // CertificationStatusCodeDescription.
                    _CertificationStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationStatusCode");
                }
            }
        }
        /// <summary>
        /// Null means no date is recorded.
        /// </summary>
        private Nullable<global::System.DateTime> _ProcessExpirationDate;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> ProcessExpirationDate
        {
            get
            {
                return _ProcessExpirationDate;
            }
            set
            {
                // DateTime equality compares ticks only, so a value with the same ticks but a
                // different DateTimeKind counts as unchanged and is not stored. Null to a date, or
                // a date to null, always counts as a change.
                if (_ProcessExpirationDate != value)
                {
                    ReportPropertyChanging("ProcessExpirationDate");
                    // The date overload returns the value as given; no rounding, kind conversion
                    // or range check is applied.
                    _ProcessExpirationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProcessExpirationDate");
                }
            }
        }
        /// <summary>
        /// A nullable int. Nothing here ties it to the number of items in Requirements, so the two
        /// match only if whatever fills this entity keeps them so.
        /// </summary>
        private Nullable<int> _RemainingRequirementsCount;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<int> RemainingRequirementsCount
        {
            get
            {
                return _RemainingRequirementsCount;
            }
            set
            {
                // Null to 0 counts as a change, while 0 to 0 does not.
                if (_RemainingRequirementsCount != value)
                {
                    ReportPropertyChanging("RemainingRequirementsCount");
                    _RemainingRequirementsCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RemainingRequirementsCount");
                }
            }
        }
        private string _CertificationCode;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CertificationCode
        {
            get
            {
                return _CertificationCode;
            }
            set
            {
                if (_CertificationCode != value)
                {
                    ReportPropertyChanging("CertificationCode");
                    _CertificationCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationCode");
                }
            }
        }
        /// <summary>
        /// Application, completion and expiration dates are stored independently; no order between
        /// them is checked, so completion may be set earlier than application.
        /// </summary>
        private Nullable<global::System.DateTime> _ApplicationDate;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> ApplicationDate
        {
            get
            {
                return _ApplicationDate;
            }
            set
            {
                if (_ApplicationDate != value)
                {
                    ReportPropertyChanging("ApplicationDate");
                    _ApplicationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ApplicationDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _CertificationCompletionDate;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> CertificationCompletionDate
        {
            get
            {
                return _CertificationCompletionDate;
            }
            set
            {
                // The same tick-based comparison as the other dates decides whether to notify.
                if (_CertificationCompletionDate != value)
                {
                    ReportPropertyChanging("CertificationCompletionDate");
                    _CertificationCompletionDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CertificationCompletionDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _CertificationExpirationDate;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> CertificationExpirationDate
        {
            get
            {
                return _CertificationExpirationDate;
            }
            set
            {
                if (_CertificationExpirationDate != value)
                {
                    ReportPropertyChanging("CertificationExpirationDate");
                    _CertificationExpirationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CertificationExpirationDate");
                }
            }
        }
        private string _CertificationStatusCodeDescription;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CertificationStatusCodeDescription
        {
            get
            {
                return _CertificationStatusCodeDescription;
            }
            set
            {
                if (_CertificationStatusCodeDescription != value)
                {
                    ReportPropertyChanging("CertificationStatusCodeDescription");
                    _CertificationStatusCodeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CertificationStatusCodeDescription");
                }
            }
        }
        /// <summary>
        /// Same three-state flag as on the output class, with the property name repeated lower-case
        /// in the notifications.
        /// </summary>
        private Nullable<bool> _operationResult;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<bool> operationResult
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

        #endregion

        #region Navigation Properties

        /// <summary>
        /// One-to-many navigation to CrtCusRequirementInfo items, kept by the relationship manager
        /// instead of a field. The code passes the relationship name qualified with the model
        /// namespace, and the role names must match the model exactly, or lookups fail at run time.
        /// XML serialization writes this as a Requirements element holding CrtCusRequirementInfo
        /// items, while SOAP encoding skips it.
        /// </summary>
        [System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusRequirementInfo")]
        [System.Xml.Serialization.XmlArray("Requirements")]
        [System.Xml.Serialization.XmlArrayItem(ElementName = "CrtCusRequirementInfo", Type = typeof(CrtCusRequirementInfo))]
        [System.Xml.Serialization.SoapIgnore]
        public EntityCollection<CrtCusRequirementInfo> Requirements
        {
            get
            {
                // Looked up from the relationship manager on each read. GetRelatedCollection
                // creates the collection for this end if needed, so callers get a collection they
                // can add to rather than null.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusRequirementInfo");
            }
            set
            {
                // A null assignment is ignored and neither clears nor replaces the collection. A
                // non-null collection goes to InitializeRelatedCollection, which attaches a
                // collection built separately, such as during deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusCertificationInfoRequirementsToCrtCusRequirementInfo", "CrtCusRequirementInfo", value);
                }
            }
        }

        /// <summary>
        /// Single reference to a related GetCusCertificationsOutput through the relationship named
        /// from that type's side. XmlIgnore and SoapIgnore keep it out of XML and SOAP output.
        /// DataMember still includes it for the DataContract serializer, where IsReference = true
        /// lets an object reached twice be written once.
        /// </summary>
        [System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "GetCusCertificationsOutput")]
        [System.Xml.Serialization.XmlIgnore]
        [System.Xml.Serialization.SoapIgnore]
        public GetCusCertificationsOutput Certifications
        {
            get
            {
                // Returns the Value of the EntityReference, which is null when no related object
                // is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCusCertificationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "GetCusCertificationsOutput").Value;
            }
            // This setter has no null guard, unlike the collection and reference setters.
            // Assigning null sets the reference's Value to null, which drops the link, and a
            // non-null value replaces whatever was linked before.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCusCertificationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "GetCusCertificationsOutput").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference itself, so callers can load or inspect the link without
        /// going through Value. Browsable(false) hides it from property grids. It uses the same
        /// relationship and role strings as Certifications, so both always see the same related
        /// object.
        /// </summary>
        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.Browsable(false)]
        public EntityReference<GetCusCertificationsOutput> CertificationsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetCusCertificationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "GetCusCertificationsOutput");
            }
            set
            {
                // A null assignment is ignored; a non-null reference goes to
                // InitializeRelatedReference, which attaches an EntityReference created elsewhere,
                // such as by deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetCusCertificationsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetCusCertificationsOutputCertificationsToCrtCusCertificationInfo", "GetCusCertificationsOutput", value);
                }
            }
        }

        #endregion

        #region Factory Method

        /// <summary>
        /// Create a new CrtCusCertificationInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CertificationId">Initial value of the CertificationId property.</param>
        /// <param name="CertificationCodeDescription">Initial value of the CertificationCodeDescription property.</param>
        /// <param name="CertificationStatusCode">Initial value of the CertificationStatusCode property.</param>
        /// <param name="ProcessExpirationDate">Initial value of the ProcessExpirationDate property.</param>
        /// <param name="RemainingRequirementsCount">Initial value of the RemainingRequirementsCount property.</param>
        /// <param name="CertificationCode">Initial value of the CertificationCode property.</param>
        /// <param name="ApplicationDate">Initial value of the ApplicationDate property.</param>
        /// <param name="CertificationCompletionDate">Initial value of the CertificationCompletionDate property.</param>
        /// <param name="CertificationExpirationDate">Initial value of the CertificationExpirationDate property.</param>
        /// <param name="CertificationStatusCodeDescription">Initial value of the CertificationStatusCodeDescription property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CrtCusCertificationInfo CreateCrtCusCertificationInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 CertificationId, global::System.String CertificationCodeDescription, global::System.String CertificationStatusCode, global::System.DateTime ProcessExpirationDate, global::System.Int32 RemainingRequirementsCount, global::System.String CertificationCode, global::System.DateTime ApplicationDate, global::System.DateTime CertificationCompletionDate, global::System.DateTime CertificationExpirationDate, global::System.String CertificationStatusCodeDescription, global::System.Boolean operationResult)
        {
            // Each date, the count and the flag arrive as non-nullable values, so a certification
            // built here has all of them set. Passing default(DateTime) stores DateTime.MinValue,
            // not null. On a fresh instance, a null InternalKey matches the stored null and is
            // skipped, and a CertificationId of 0 matches the long default, so neither raises a
            // notification. Navigation properties are left for the caller to fill.
            CrtCusCertificationInfo crtCusCertificationInfo = new CrtCusCertificationInfo();
            crtCusCertificationInfo.InternalKey = InternalKey;
            crtCusCertificationInfo.NavigationKey = NavigationKey;
            crtCusCertificationInfo.CertificationId = CertificationId;
            crtCusCertificationInfo.CertificationCodeDescription = CertificationCodeDescription;
            crtCusCertificationInfo.CertificationStatusCode = CertificationStatusCode;
            crtCusCertificationInfo.ProcessExpirationDate = ProcessExpirationDate;
            crtCusCertificationInfo.RemainingRequirementsCount = RemainingRequirementsCount;
            crtCusCertificationInfo.CertificationCode = CertificationCode;
            crtCusCertificationInfo.ApplicationDate = ApplicationDate;
            crtCusCertificationInfo.CertificationCompletionDate = CertificationCompletionDate;
            crtCusCertificationInfo.CertificationExpirationDate = CertificationExpirationDate;
            crtCusCertificationInfo.CertificationStatusCodeDescription = CertificationStatusCodeDescription;
            crtCusCertificationInfo.operationResult = operationResult;
            return crtCusCertificationInfo;
        }
        #endregion

    }
    /// <summary>
    /// GetCertificationRequirements - CrtCusRequirementDetailInfo
    /// </summary>
    [System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "CrtCusRequirementDetailInfo")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public class CrtCusRequirementDetailInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties

        /// <summary>
        /// Backing field of the key for the requirement detail entity. That entity holds an option
        /// number, a completion flag and date, a description, and a Details reference to a
        /// CrtCusRequirementInfo. As elsewhere, the key must not be null.
        /// </summary>
        private string _InternalKey;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // A key equal to the stored one is skipped; a different key, including null after
                // a real key, goes through SetValidValue and can throw.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _NavigationKey;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public string NavigationKey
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
        /// A nullable int with no range check, so negative numbers and 0 are stored as given.
        /// </summary>
        private Nullable<int> _OptionNumber;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<int> OptionNumber
        {
            get
            {
                return _OptionNumber;
            }
            set
            {
                // Lifted comparison: null to 0 is a change and fires both notifications, while 0
                // to 0 fires none.
                if (_OptionNumber != value)
                {
                    ReportPropertyChanging("OptionNumber");
                    _OptionNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptionNumber");
                }
            }
        }
        /// <summary>
        /// CompletedFlag and CompletedDate are separate fields. Nothing here keeps them consistent,
        /// so a detail can be flagged complete with a null date, or the other way round.
        /// </summary>
        private Nullable<bool> _CompletedFlag;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<bool> CompletedFlag
        {
            get
            {
                return _CompletedFlag;
            }
            set
            {
                // Null, true and false are three distinct states; moving between any two of them
                // reports a change.
                if (_CompletedFlag != value)
                {
                    ReportPropertyChanging("CompletedFlag");
                    _CompletedFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CompletedFlag");
                }
            }
        }
        private Nullable<global::System.DateTime> _CompletedDate;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<global::System.DateTime> CompletedDate
        {
            get
            {
                return _CompletedDate;
            }
            set
            {
                if (_CompletedDate != value)
                {
                    ReportPropertyChanging("CompletedDate");
                    // Stored as given; the date is not checked against CompletedFlag or against
                    // any other date.
                    _CompletedDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CompletedDate");
                }
            }
        }
        private string _Description;

        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public string Description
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
                    // Null is accepted because true is passed, matching IsNullable = true on the
                    // attribute.
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }

        #endregion

        #region Navigation Properties

        /// <summary>
        /// Details holds a single CrtCusRequirementInfo: the CrtCusRequirementInfo end of a
        /// relationship named from that type's Details side. It is left out of XML and SOAP
        /// serialization but included for the DataContract serializer.
        /// </summary>
        [System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementInfo")]
        [System.Xml.Serialization.XmlIgnore]
        [System.Xml.Serialization.SoapIgnore]
        public CrtCusRequirementInfo Details
        {
            get
            {
                // Returns the related object through the EntityReference's Value, which is null
                // when nothing is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementInfo").Value;
            }
            // Assigning null here sets Value to null and drops the link; there is no null guard on
            // this setter.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementInfo").Value = value;
            }
        }
        /// <summary>
        /// The EntityReference behind Details, reached with the same relationship and role strings,
        /// so both see the same object; it is hidden from property grids.
        /// </summary>
        [System.Runtime.Serialization.DataMemberAttribute()]
        [System.ComponentModel.Browsable(false)]
        public EntityReference<CrtCusRequirementInfo> DetailsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementInfo");
            }
            set
            {
                // Null is ignored; a non-null reference is attached through
                // InitializeRelatedReference, for example one rebuilt by a deserializer.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CrtCusRequirementInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CrtCusRequirementInfoDetailsToCrtCusRequirementDetailInfo", "CrtCusRequirementInfo", value);
                }
            }
        }

        #endregion

        #region Factory Method

        /// <summary>
        /// Create a new CrtCusRequirementDetailInfo object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OptionNumber">Initial value of the OptionNumber property.</param>
        /// <param name="CompletedFlag">Initial value of the CompletedFlag property.</param>
        /// <param name="CompletedDate">Initial value of the CompletedDate property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        public static CrtCusRequirementDetailInfo CreateCrtCusRequirementDetailInfo(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 OptionNumber, global::System.Boolean CompletedFlag, global::System.DateTime CompletedDate, global::System.String Description)
        {
            // Builds the detail through its setters. OptionNumber, CompletedFlag and CompletedDate
            // arrive as non-nullable values and so are always set. For example, ("d1", "n1", 2,
            // true, d, null) yields OptionNumber 2, CompletedFlag true and CompletedDate d.
            // Description stays null and raises no notification, because it matches the fresh
            // object's null. Details is not set by this factory.
            CrtCusRequirementDetailInfo crtCusRequirementDetailInfo = new CrtCusRequirementDetailInfo();
            crtCusRequirementDetailInfo.InternalKey = InternalKey;
            crtCusRequirementDetailInfo.NavigationKey = NavigationKey;
            crtCusRequirementDetailInfo.OptionNumber = OptionNumber;
            crtCusRequirementDetailInfo.CompletedFlag = CompletedFlag;
            crtCusRequirementDetailInfo.CompletedDate = CompletedDate;
            crtCusRequirementDetailInfo.Description = Description;
            return crtCusRequirementDetailInfo;
        }
        #endregion

    }

}
