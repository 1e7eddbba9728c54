/*
 * Defines an Entity Framework entity for a notification message. It is keyed by a 64-bit MessageId
 * and has nullable text for description, details, link and label, a customer identifier split into
 * a string and an Int32?, and a start date. CreateMobileNotificationMessage assigns each argument
 * through the public setters, so construction uses the same change-detection path as later edits.
 * Each setter stores a value only when it differs from the current one, wrapping the store in
 * inherited ReportPropertyChanging and ReportPropertyChanged calls. The class declares no
 * navigation properties.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileNotificationMessage")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public class MobileNotificationMessage : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileNotificationMessage object.
        /// </summary>
        /// <param name="messageId">Initial value of the MessageId property.</param>
        /// <param name="description">Initial value of the Description property.</param>
        /// <param name="descriptionDetails">Initial value of the DescriptionDetails property.</param>
        /// <param name="hyperLink">Initial value of the HyperLink property.</param>
        /// <param name="linkLabel">Initial value of the LinkLabel property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="startDate">Initial value of the StartDate property.</param>
        public static MobileNotificationMessage CreateMobileNotificationMessage(global::System.Int64 messageId, global::System.String description, global::System.String descriptionDetails, global::System.String hyperLink, global::System.String linkLabel, global::System.String masterCustomerID, global::System.Int32 subCustomerID, global::System.DateTime startDate)
        {
            // Every field starts at its default: MessageId at 0 and the rest null. Passing
            // messageId 0 therefore finds no difference, and the key setter reports nothing.
            MobileNotificationMessage mobileNotificationMessage = new MobileNotificationMessage();
            mobileNotificationMessage.MessageId = messageId;
            mobileNotificationMessage.Description = description;
            mobileNotificationMessage.DescriptionDetails = descriptionDetails;
            mobileNotificationMessage.HyperLink = hyperLink;
            mobileNotificationMessage.LinkLabel = linkLabel;
            mobileNotificationMessage.MasterCustomerID = masterCustomerID;
            // subCustomerID and startDate are non-nullable parameters lifted into Int32? and
            // DateTime?. The factory always leaves them set, and only a later direct assignment
            // can make them null.
            mobileNotificationMessage.SubCustomerID = subCustomerID;
            mobileNotificationMessage.StartDate = startDate;
            return mobileNotificationMessage;
        }

        #endregion

        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 MessageId
        {
            get
            {
                return _MessageId;
            }
            set
            {
                // A plain long comparison, so the key is reported as changed only when the number
                // itself differs.
                if (_MessageId != value)
                {
                    ReportPropertyChanging("MessageId");
                    // The long overload of SetValidValue takes no nullability flag, because a
                    // value-type key cannot be null.
                    _MessageId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MessageId");
                }
            }
        }
        /// <summary>
        /// Key field. It stays 0 until assigned, so unsaved messages built without an explicit id
        /// all share the key value 0.
        /// </summary>
        private global::System.Int64 _MessageId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                // Ordinal string comparison; an equal string assigned again causes no
                // notification.
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    // Passing true permits null, matching IsNullable=true on the column.
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _DescriptionDetails = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DescriptionDetails");
                }
            }
        }
        private global::System.String _DescriptionDetails;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // The link is kept as plain text; no URL format check is applied before
                    // storing.
                    _HyperLink = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HyperLink");
                }
            }
        }
        private global::System.String _HyperLink;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // LinkLabel is stored independently of HyperLink, so either can be null while
                    // the other is set.
                    _LinkLabel = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LinkLabel");
                }
            }
        }
        private global::System.String _LinkLabel;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // MasterCustomerID is a string while SubCustomerID is an Int32?. The two parts
                    // of the customer identifier use different types and are set independently.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted comparison: null equals null, and null differs from 0. Moving from null
                // to 0 is reported as a change, while 0 to 0 is not.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    // The nullable overload of SetValidValue takes no flag, so null is accepted.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Int32? _SubCustomerID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // DateTime comparison looks only at ticks. Two values with the same ticks but a
                // different Kind count as equal, and no change is reported.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    // Null is allowed here even though the factory never produces it.
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private global::System.DateTime? _StartDate;

        #endregion

    }

    #endregion
}
