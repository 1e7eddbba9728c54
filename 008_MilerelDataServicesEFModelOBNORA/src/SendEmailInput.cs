/*
 * Defines an Entity Framework entity that holds one outgoing email request: sender address and
 * name, To, ReplyTo, Cc and Bcc, subject, body, an HTML flag, an attachments string and an audit
 * name. Callers build it with CreateSendEmailInput or set the properties one at a time. Every
 * setter follows the same pattern: it compares the new value with the stored one, reports the
 * pending change, writes the field and reports again, so the inherited change tracking records
 * each real edit once. InternalKey is the entity key and the only string whose setter rejects
 * null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region SendEmailInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SendEmailInput")]
    public class SendEmailInput : BusinessEntity
    {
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
            // The factory assigns through the public setters, not the backing fields, so each
            // value gets the same null check and change reporting as a later edit. A null
            // InternalKey therefore throws at the first assignment, and none of the other values
            // are set.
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
            // IsBodyHtml is a plain bool, so an entity built here always holds true or false and
            // has no unset state for the flag.
            sendEmailInput.IsBodyHtml = IsBodyHtml;
            // Attachments is kept as one string. This class never splits, parses or checks it.
            sendEmailInput.Attachments = Attachments;
            sendEmailInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return sendEmailInput;
        }
        #endregion
        #region Simple Properties
        private System.String _InternalKey;
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the identity Entity Framework uses to tell
        /// instances of this type apart. Two entities tracked by the same context must not share a
        /// value.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The string != operator compares contents. Assigning an equal string, or null
                // over null, raises no notifications and leaves the entity unmodified in the
                // change tracker.
                if (_InternalKey != value)
                {
                    // Reporting before the write lets the change tracker record the old value as
                    // the original. If the write came first, the tracker would see the new value
                    // as the original. Because InternalKey is the key, the tracker can refuse this
                    // change once the entity is attached to a context.
                    ReportPropertyChanging("InternalKey");
                    // With false as the second argument, SetValidValue throws a
                    // ConstraintException for null, so a null key never reaches the field.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // This is raised only after the field holds the new value, so PropertyChanged
                    // listeners that read InternalKey see the updated key.
                    ReportPropertyChanged("InternalKey");
                }
		    }
	    }
        
        private System.String _NavigationKey;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public System.String NavigationKey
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
                    // Unlike the key, NavigationKey takes null: with true, SetValidValue returns
                    // null unchanged.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
		    }
	    }
        
        private System.String _FromEmail;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public System.String FromEmail
        {
            get
            {
                return _FromEmail;
            }
            set
            {
                if (_FromEmail != value)
                {
                    ReportPropertyChanging("FromEmail");
                    _FromEmail = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FromEmail");
                }
		    }
	    }
        
        private System.String _FromName;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public System.String FromName
        {
            get
            {
                return _FromName;
            }
            set
            {
                if (_FromName != value)
                {
                    ReportPropertyChanging("FromName");
                    // FromName is optional. Null is stored as given and no check is made against
                    // FromEmail.
                    _FromName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FromName");
                }
		    }
	    }
        
        private System.String _To;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public System.String To
        {
            get
            {
                return _To;
            }
            set
            {
                if (_To != value)
                {
                    ReportPropertyChanging("To");
                    _To = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("To");
                }
		    }
	    }
        
        private System.String _ReplyTo;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public System.String ReplyTo
        {
            get
            {
                return _ReplyTo;
            }
            set
            {
                if (_ReplyTo != value)
                {
                    ReportPropertyChanging("ReplyTo");
                    // ReplyTo is stored exactly as passed. This class does no address parsing or
                    // format check on it.
                    _ReplyTo = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReplyTo");
                }
		    }
	    }
        
        private System.String _Cc;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public System.String Cc
        {
            get
            {
                return _Cc;
            }
            set
            {
                // Cc is a single string, like To. Any splitting of several addresses is left to
                // whoever reads the entity.
                if (_Cc != value)
                {
                    ReportPropertyChanging("Cc");
                    _Cc = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Cc");
                }
		    }
	    }
        
        private System.String _Bcc;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public System.String Bcc
        {
            get
            {
                return _Bcc;
            }
            set
            {
                // Bcc follows the same compare, report, write, report order as Cc. Writing the
                // same text again is silent.
                if (_Bcc != value)
                {
                    ReportPropertyChanging("Bcc");
                    _Bcc = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Bcc");
                }
		    }
	    }
        
        private System.String _Subject;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public System.String Subject
        {
            get
            {
                return _Subject;
            }
            set
            {
                if (_Subject != value)
                {
                    ReportPropertyChanging("Subject");
                    // Subject takes null and any length. No trimming or validation happens here.
                    _Subject = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subject");
                }
		    }
	    }
        
        private System.String _Body;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public System.String Body
        {
            get
            {
                return _Body;
            }
            set
            {
                if (_Body != value)
                {
                    ReportPropertyChanging("Body");
                    // Body is stored verbatim. Whether it is read as HTML or plain text depends
                    // only on IsBodyHtml.
                    _Body = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Body");
                }
		    }
	    }
        
        private System.Boolean _IsBodyHtml;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public System.Boolean IsBodyHtml
        {
            get
            {
                return _IsBodyHtml;
            }
            set
            {
                // Bools compare by value, so setting the same flag twice reports nothing.
                if (_IsBodyHtml != value)
                {
                    ReportPropertyChanging("IsBodyHtml");
                    // The value-type overload of SetValidValue has no null case to reject and
                    // returns the value as given.
                    _IsBodyHtml = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsBodyHtml");
                }
		    }
	    }
        
        private System.String _Attachments;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public System.String Attachments
        {
            get
            {
                return _Attachments;
            }
            set
            {
                if (_Attachments != value)
                {
                    ReportPropertyChanging("Attachments");
                    // A null or empty attachments string is accepted and stored unchanged.
                    _Attachments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Attachments");
                }
		    }
	    }
        
        private System.String _AddedOrModifiedBy;
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // The audit name takes null through the true argument, so this class does not
                    // require an author to be recorded.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
		    }
	    }

        #endregion

    
    }

    #endregion
    

    #endregion


}
