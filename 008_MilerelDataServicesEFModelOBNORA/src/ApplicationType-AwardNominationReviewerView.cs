using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ApplicationType")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ApplicationType : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ApplicationType object.
        /// </summary>
        public static ApplicationType CreateApplicationType(global::System.String SubsystemString, global::System.String Type, global::System.Boolean ActiveFlag, global::System.String Description, global::System.String Option1, global::System.String Option2, global::System.String Option3, global::System.String Option4, global::System.String Option5, global::System.String Option6, global::System.String PrimaryCode, global::System.String ScreenRestriction)
        {
            ApplicationType applicationType = new ApplicationType();
            applicationType.SubsystemString = SubsystemString;
            applicationType.Type = Type;
            applicationType.ActiveFlag = ActiveFlag;
            applicationType.Description = Description;
            applicationType.Option1 = Option1;
            applicationType.Option2 = Option2;
            applicationType.Option3 = Option3;
            applicationType.Option4 = Option4;
            applicationType.Option5 = Option5;
            applicationType.Option6 = Option6;
            applicationType.PrimaryCode = PrimaryCode;
            applicationType.ScreenRestriction = ScreenRestriction;
            return applicationType;
        }

        #endregion

        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String SubsystemString
        {
            get
            {
                return _SubsystemString;
            }
            set
            {
                if (_SubsystemString != value)
                {
                    ReportPropertyChanging("SubsystemString");
                    _SubsystemString = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("SubsystemString");
                }
            }
        }
        private global::System.String _SubsystemString;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                if (_Type != value)
                {
                    ReportPropertyChanging("Type");
                    _Type = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Type");
                }
            }
        }
        private global::System.String _Type;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ActiveFlag
        {
            get
            {
                return _ActiveFlag;
            }
            set
            {
                if (_ActiveFlag != value)
                {
                    ReportPropertyChanging("ActiveFlag");
                    _ActiveFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ActiveFlag;
        
        #endregion
        #region Primitive Properties
    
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
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option1
        {
            get
            {
                return _Option1;
            }
            set
            {
                if (_Option1 != value)
                {
                    ReportPropertyChanging("Option1");
                    _Option1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option1");
                }
            }
        }
        private global::System.String _Option1;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option2
        {
            get
            {
                return _Option2;
            }
            set
            {
                if (_Option2 != value)
                {
                    ReportPropertyChanging("Option2");
                    _Option2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option2");
                }
            }
        }
        private global::System.String _Option2;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option3
        {
            get
            {
                return _Option3;
            }
            set
            {
                if (_Option3 != value)
                {
                    ReportPropertyChanging("Option3");
                    _Option3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option3");
                }
            }
        }
        private global::System.String _Option3;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option4
        {
            get
            {
                return _Option4;
            }
            set
            {
                if (_Option4 != value)
                {
                    ReportPropertyChanging("Option4");
                    _Option4 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option4");
                }
            }
        }
        private global::System.String _Option4;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option5
        {
            get
            {
                return _Option5;
            }
            set
            {
                if (_Option5 != value)
                {
                    ReportPropertyChanging("Option5");
                    _Option5 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option5");
                }
            }
        }
        private global::System.String _Option5;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option6
        {
            get
            {
                return _Option6;
            }
            set
            {
                if (_Option6 != value)
                {
                    ReportPropertyChanging("Option6");
                    _Option6 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option6");
                }
            }
        }
        private global::System.String _Option6;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PrimaryCode
        {
            get
            {
                return _PrimaryCode;
            }
            set
            {
                if (_PrimaryCode != value)
                {
                    ReportPropertyChanging("PrimaryCode");
                    _PrimaryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryCode");
                }
            }
        }
        private global::System.String _PrimaryCode;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ScreenRestriction
        {
            get
            {
                return _ScreenRestriction;
            }
            set
            {
                if (_ScreenRestriction != value)
                {
                    ReportPropertyChanging("ScreenRestriction");
                    _ScreenRestriction = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ScreenRestriction");
                }
            }
        }
        private global::System.String _ScreenRestriction;

        #endregion

    }
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AuthorizeMilerelUserInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class AuthorizeMilerelUserInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AuthorizeMilerelUserInput object.
        /// </summary>
        public static AuthorizeMilerelUserInput CreateAuthorizeMilerelUserInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String UserId)
        {
            AuthorizeMilerelUserInput authorizeMilerelUserInput = new AuthorizeMilerelUserInput();
            authorizeMilerelUserInput.InternalKey = InternalKey;
            authorizeMilerelUserInput.NavigationKey = NavigationKey;
            authorizeMilerelUserInput.UserId = UserId;
            return authorizeMilerelUserInput;
        }

        #endregion

        #region Primitive Properties
    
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        #endregion
        #region Primitive Properties
    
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
        private global::System.String _NavigationKey;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String UserId
        {
            get
            {
                return _UserId;
            }
            set
            {
                if (_UserId != value)
                {
                    ReportPropertyChanging("UserId");
                    _UserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserId");
                }
            }
        }
        private global::System.String _UserId;

        #endregion

    }
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AuthorizeMilerelUserOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class AuthorizeMilerelUserOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AuthorizeMilerelUserOutput object.
        /// </summary>
        public static AuthorizeMilerelUserOutput CreateAuthorizeMilerelUserOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean Success, global::System.Boolean operationResult)
        {
            AuthorizeMilerelUserOutput authorizeMilerelUserOutput = new AuthorizeMilerelUserOutput();
            authorizeMilerelUserOutput.InternalKey = InternalKey;
            authorizeMilerelUserOutput.NavigationKey = NavigationKey;
            authorizeMilerelUserOutput.Success = Success;
            authorizeMilerelUserOutput.operationResult = operationResult;
            return authorizeMilerelUserOutput;
        }

        #endregion

        #region Primitive Properties
    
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        #endregion
        #region Primitive Properties
    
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
        private global::System.String _NavigationKey;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Success
        {
            get
            {
                return _Success;
            }
            set
            {
                if (_Success != value)
                {
                    ReportPropertyChanging("Success");
                    _Success = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Success");
                }
            }
        }
        private Nullable<global::System.Boolean> _Success;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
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

    }
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardCustomerActivities")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class AwardCustomerActivities : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardCustomerActivities object.
        /// </summary>
        public static AwardCustomerActivities CreateAwardCustomerActivities(global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Boolean HasAssignedReviews, global::System.Boolean HasNominations)
        {
            AwardCustomerActivities awardCustomerActivities = new AwardCustomerActivities();
            awardCustomerActivities.MasterCustomerId = MasterCustomerId;
            awardCustomerActivities.SubCustomerId = SubCustomerId;
            awardCustomerActivities.HasAssignedReviews = HasAssignedReviews;
            awardCustomerActivities.HasNominations = HasNominations;
            return awardCustomerActivities;
        }

        #endregion

        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> HasAssignedReviews
        {
            get
            {
                return _HasAssignedReviews;
            }
            set
            {
                if (_HasAssignedReviews != value)
                {
                    ReportPropertyChanging("HasAssignedReviews");
                    _HasAssignedReviews = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasAssignedReviews");
                }
            }
        }
        private Nullable<global::System.Boolean> _HasAssignedReviews;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> HasNominations
        {
            get
            {
                return _HasNominations;
            }
            set
            {
                if (_HasNominations != value)
                {
                    ReportPropertyChanging("HasNominations");
                    _HasNominations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasNominations");
                }
            }
        }
        private Nullable<global::System.Boolean> _HasNominations;

        #endregion

    }
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardNominationReviewer")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class AwardNominationReviewer : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardNominationReviewer object.
        /// </summary>
        public static AwardNominationReviewer CreateAwardNominationReviewer(global::System.String EntityGUID, global::System.Int64 AwardNominationReviewerId, global::System.String AddedBy, global::System.String ChangedBy, global::System.Int64 NominationId, global::System.Int64 NomineeReviewerId, global::System.Boolean MarkedAsReadFlag)
        {
            AwardNominationReviewer awardNominationReviewer = new AwardNominationReviewer();
            awardNominationReviewer.EntityGUID = EntityGUID;
            awardNominationReviewer.AwardNominationReviewerId = AwardNominationReviewerId;
            awardNominationReviewer.AddedBy = AddedBy;
            awardNominationReviewer.ChangedBy = ChangedBy;
            awardNominationReviewer.NominationId = NominationId;
            awardNominationReviewer.NomineeReviewerId = NomineeReviewerId;
            awardNominationReviewer.MarkedAsReadFlag = MarkedAsReadFlag;
            return awardNominationReviewer;
        }

        #endregion

        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                if (_EntityGUID != value)
                {
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        private global::System.String _EntityGUID;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 AwardNominationReviewerId
        {
            get
            {
                return _AwardNominationReviewerId;
            }
            set
            {
                if (_AwardNominationReviewerId != value)
                {
                    ReportPropertyChanging("AwardNominationReviewerId");
                    _AwardNominationReviewerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardNominationReviewerId");
                }
            }
        }
        private global::System.Int64 _AwardNominationReviewerId;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> NominationId
        {
            get
            {
                return _NominationId;
            }
            set
            {
                if (_NominationId != value)
                {
                    ReportPropertyChanging("NominationId");
                    _NominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                }
            }
        }
        private Nullable<global::System.Int64> _NominationId;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> NomineeReviewerId
        {
            get
            {
                return _NomineeReviewerId;
            }
            set
            {
                if (_NomineeReviewerId != value)
                {
                    ReportPropertyChanging("NomineeReviewerId");
                    _NomineeReviewerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeReviewerId");
                }
            }
        }
        private Nullable<global::System.Int64> _NomineeReviewerId;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> MarkedAsReadFlag
        {
            get
            {
                return _MarkedAsReadFlag;
            }
            set
            {
                if (_MarkedAsReadFlag != value)
                {
                    ReportPropertyChanging("MarkedAsReadFlag");
                    _MarkedAsReadFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MarkedAsReadFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _MarkedAsReadFlag;

        #endregion

    }
    
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="AwardNominationReviewerView")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class AwardNominationReviewerView : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new AwardNominationReviewerView object.
        /// </summary>
        public static AwardNominationReviewerView CreateAwardNominationReviewerView(global::System.Int64 NomineeReviewerId, global::System.Int64 NominationId, global::System.Int64 AwardId, global::System.Boolean NominationMarkedAsReadFlag, global::System.Int64 NominationReviewerId, global::System.String NominatorLastFirstName, global::System.DateTime NominationDate, global::System.Int64 NomineeId)
        {
            AwardNominationReviewerView awardNominationReviewerView = new AwardNominationReviewerView();
            awardNominationReviewerView.NomineeReviewerId = NomineeReviewerId;
            awardNominationReviewerView.NominationId = NominationId;
            awardNominationReviewerView.AwardId = AwardId;
            awardNominationReviewerView.NominationMarkedAsReadFlag = NominationMarkedAsReadFlag;
            awardNominationReviewerView.NominationReviewerId = NominationReviewerId;
            awardNominationReviewerView.NominatorLastFirstName = NominatorLastFirstName;
            awardNominationReviewerView.NominationDate = NominationDate;
            awardNominationReviewerView.NomineeId = NomineeId;
            return awardNominationReviewerView;
        }

        #endregion

        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 NomineeReviewerId
        {
            get
            {
                return _NomineeReviewerId;
            }
            set
            {
                if (_NomineeReviewerId != value)
                {
                    ReportPropertyChanging("NomineeReviewerId");
                    _NomineeReviewerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeReviewerId");
                }
            }
        }
        private global::System.Int64 _NomineeReviewerId;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 NominationId
        {
            get
            {
                return _NominationId;
            }
            set
            {
                if (_NominationId != value)
                {
                    ReportPropertyChanging("NominationId");
                    _NominationId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationId");
                }
            }
        }
        private global::System.Int64 _NominationId;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                if (_AwardId != value)
                {
                    ReportPropertyChanging("AwardId");
                    _AwardId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                }
            }
        }
        private Nullable<global::System.Int64> _AwardId;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> NominationMarkedAsReadFlag
        {
            get
            {
                return _NominationMarkedAsReadFlag;
            }
            set
            {
                if (_NominationMarkedAsReadFlag != value)
                {
                    ReportPropertyChanging("NominationMarkedAsReadFlag");
                    _NominationMarkedAsReadFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationMarkedAsReadFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _NominationMarkedAsReadFlag;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> NominationReviewerId
        {
            get
            {
                return _NominationReviewerId;
            }
            set
            {
                if (_NominationReviewerId != value)
                {
                    ReportPropertyChanging("NominationReviewerId");
                    _NominationReviewerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationReviewerId");
                }
            }
        }
        private Nullable<global::System.Int64> _NominationReviewerId;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NominatorLastFirstName
        {
            get
            {
                return _NominatorLastFirstName;
            }
            set
            {
                if (_NominatorLastFirstName != value)
                {
                    ReportPropertyChanging("NominatorLastFirstName");
                    _NominatorLastFirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NominatorLastFirstName");
                }
            }
        }
        private global::System.String _NominatorLastFirstName;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> NominationDate
        {
            get
            {
                return _NominationDate;
            }
            set
            {
                if (_NominationDate != value)
                {
                    ReportPropertyChanging("NominationDate");
                    _NominationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NominationDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _NominationDate;
        
        #endregion
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> NomineeId
        {
            get
            {
                return _NomineeId;
            }
            set
            {
                if (_NomineeId != value)
                {
                    ReportPropertyChanging("NomineeId");
                    _NomineeId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NomineeId");
                }
            }
        }
        private Nullable<global::System.Int64> _NomineeId;

        #endregion

    }
    
}
