using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SendEmailInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class SendEmailInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        private string _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        /// <summary>
        /// Local no-arg constructor.
        /// </summary>
        public SendEmailInput() {
            OnCreated();
        }
        partial void OnCreated();
    
        #region Factory Method
    
        /// <summary>
        /// Create a new SendEmailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="FromEmail">Initial value of the FromEmail property.</param>
        /// <param name="FromName">Initial value of the FromName property.</param>
        /// <param name="To">Initial value of the To property.</param>
        /// <param name="ReplyTo">Initial value of the ReplyTo property.</param>
        /// <param name="Cc">Initial value of the Cc property.</param>
        /// <param name="Bcc">Initial value of the Bcc property.</param>
        /// <param name="Subject">Initial value of the Subject property.</param>
        /// <param name="Body">Initial value of the Body property.</param>
        /// <param name="IsBodyHtml">Initial value of the IsBodyHtml property.</param>
        /// <param name="Attachments">Initial value of the Attachments property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static SendEmailInput CreateSendEmailInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String FromEmail, global::System.String FromName, global::System.String To, global::System.String ReplyTo, global::System.String Cc, global::System.String Bcc, global::System.String Subject, global::System.String Body, global::System.Boolean IsBodyHtml, global::System.String Attachments, global::System.String AddedOrModifiedBy)
        {
            SendEmailInput sendEmailInput = new SendEmailInput();
            sendEmailInput.InternalKey = InternalKey;
            sendEmailInput.NavigationKey = NavigationKey;
            sendEmailInput.FromEmail = FromEmail;
            sendEmailInput.FromName = FromName;
            sendEmailInput.To = To;
            sendEmailInput.ReplyTo = ReplyTo;
            sendEmailInput.Cc = Cc;
            sendEmailInput.Bcc = Bcc;
            sendEmailInput.Subject = Subject;
            sendEmailInput.Body = Body;
            sendEmailInput.IsBodyHtml = IsBodyHtml;
            sendEmailInput.Attachments = Attachments;
            sendEmailInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return sendEmailInput;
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
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _FromEmail;
        partial void OnFromEmailChanging(global::System.String value);
        partial void OnFromEmailChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FromEmail
        {
            get
            {
                return _FromEmail;
            }
            set
            {
                if (_FromEmail != value)
                {
                    OnFromEmailChanging(value);
                    ReportPropertyChanging("FromEmail");
                    _FromEmail = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FromEmail");
                    OnFromEmailChanged();
                }
            }
        }
        private string _FromName;
        partial void OnFromNameChanging(global::System.String value);
        partial void OnFromNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FromName
        {
            get
            {
                return _FromName;
            }
            set
            {
                if (_FromName != value)
                {
                    OnFromNameChanging(value);
                    ReportPropertyChanging("FromName");
                    _FromName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FromName");
                    OnFromNameChanged();
                }
            }
        }
        private string _To;
        partial void OnToChanging(global::System.String value);
        partial void OnToChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String To
        {
            get
            {
                return _To;
            }
            set
            {
                if (_To != value)
                {
                    OnToChanging(value);
                    ReportPropertyChanging("To");
                    _To = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("To");
                    OnToChanged();
                }
            }
        }
        private string _ReplyTo;
        partial void OnReplyToChanging(global::System.String value);
        partial void OnReplyToChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReplyTo
        {
            get
            {
                return _ReplyTo;
            }
            set
            {
                if (_ReplyTo != value)
                {
                    OnReplyToChanging(value);
                    ReportPropertyChanging("ReplyTo");
                    _ReplyTo = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReplyTo");
                    OnReplyToChanged();
                }
            }
        }
        private string _Cc;
        partial void OnCcChanging(global::System.String value);
        partial void OnCcChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Cc
        {
            get
            {
                return _Cc;
            }
            set
            {
                if (_Cc != value)
                {
                    OnCcChanging(value);
                    ReportPropertyChanging("Cc");
                    _Cc = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Cc");
                    OnCcChanged();
                }
            }
        }
        private string _Bcc;
        partial void OnBccChanging(global::System.String value);
        partial void OnBccChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Bcc
        {
            get
            {
                return _Bcc;
            }
            set
            {
                if (_Bcc != value)
                {
                    OnBccChanging(value);
                    ReportPropertyChanging("Bcc");
                    _Bcc = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Bcc");
                    OnBccChanged();
                }
            }
        }
        private string _Subject;
        partial void OnSubjectChanging(global::System.String value);
        partial void OnSubjectChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Subject
        {
            get
            {
                return _Subject;
            }
            set
            {
                if (_Subject != value)
                {
                    OnSubjectChanging(value);
                    ReportPropertyChanging("Subject");
                    _Subject = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subject");
                    OnSubjectChanged();
                }
            }
        }
        private string _Body;
        partial void OnBodyChanging(global::System.String value);
        partial void OnBodyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Body
        {
            get
            {
                return _Body;
            }
            set
            {
                if (_Body != value)
                {
                    OnBodyChanging(value);
                    ReportPropertyChanging("Body");
                    _Body = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Body");
                    OnBodyChanged();
                }
            }
        }
        private bool _IsBodyHtml;
        partial void OnIsBodyHtmlChanging(global::System.Boolean value);
        partial void OnIsBodyHtmlChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean IsBodyHtml
        {
            get
            {
                return _IsBodyHtml;
            }
            set
            {
                if (_IsBodyHtml != value)
                {
                    OnIsBodyHtmlChanging(value);
                    ReportPropertyChanging("IsBodyHtml");
                    _IsBodyHtml = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsBodyHtml");
                    OnIsBodyHtmlChanged();
                }
            }
        }
        private string _Attachments;
        partial void OnAttachmentsChanging(global::System.String value);
        partial void OnAttachmentsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Attachments
        {
            get
            {
                return _Attachments;
            }
            set
            {
                if (_Attachments != value)
                {
                    OnAttachmentsChanging(value);
                    ReportPropertyChanging("Attachments");
                    _Attachments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Attachments");
                    OnAttachmentsChanged();
                }
            }
        }
        private string _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        #endregion
        #region Reference Navigation Properties
    
        #endregion
    }
}
