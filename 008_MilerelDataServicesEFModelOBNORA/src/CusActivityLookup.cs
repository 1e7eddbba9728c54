#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// DataContract with IsReference=true lets DataContractSerializer write shared references once
    /// instead of copying them, and Serializable allows binary serialization. The EdmEntityType
    /// attribute binds this class to the model type CusActivityLookup in the given namespace, so
    /// Name and NamespaceName must still match the conceptual model if the class is renamed or
    /// moved.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusActivityLookup")]
    [global::System.Serializable()]
    public class CusActivityLookup : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CusActivityLookup object.
        /// </summary>
        public static CusActivityLookup CreateCusActivityLookup(global::System.Int64 CustomerActivityId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String Subsystem, global::System.DateTime ActivityDate, global::System.String CallTypeCode, global::System.String CallTopicCode, global::System.String CallTopicSubcode, global::System.String ActivityCode, global::System.String ActivitySubCode, global::System.Int64 ParentActivityId, global::System.String ActivityText)
        {
            // Each assignment goes through the property setter rather than the field, so change
            // reporting and SetValidValue apply during construction. SubCustomerId, ActivityDate
            // and ParentActivityId arrive as non-nullable arguments but are stored in nullable
            // properties, so this factory never leaves them null; a caller who needs null sets the
            // property afterwards. Fields start at their defaults, so an argument equal to the
            // default, such as CustomerActivityId 0 or a null string, fails the setter's
            // inequality test and raises no notifications.
            CusActivityLookup cusActivityLookup = new CusActivityLookup();
            cusActivityLookup.CustomerActivityId = CustomerActivityId;
            cusActivityLookup.MasterCustomerId = MasterCustomerId;
            cusActivityLookup.SubCustomerId = SubCustomerId;
            cusActivityLookup.Subsystem = Subsystem;
            cusActivityLookup.ActivityDate = ActivityDate;
            cusActivityLookup.CallTypeCode = CallTypeCode;
            cusActivityLookup.CallTopicCode = CallTopicCode;
            cusActivityLookup.CallTopicSubcode = CallTopicSubcode;
            cusActivityLookup.ActivityCode = ActivityCode;
            cusActivityLookup.ActivitySubCode = ActivitySubCode;
            cusActivityLookup.ParentActivityId = ParentActivityId;
            cusActivityLookup.ActivityText = ActivityText;
            return cusActivityLookup;
        }

        #region Primitive Properties
    
        /// <summary>
        /// This is the entity key and is declared non-nullable; because it is a long it cannot hold
        /// null, so the type itself enforces IsNullable=false.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CustomerActivityId
        {
            get
            {
                return _CustomerActivityId;
            }
            set
            {
                // The guard skips all work when the value is unchanged, so reassigning the same id
                // raises no Changing/Changed pair.
                if (_CustomerActivityId != value)
                {
                    // Changing must come before the field write and Changed after it. In the
                    // ObjectContext change-tracking pattern this class follows, the first call
                    // lets tracking see the old value and the second the new one, so moving the
                    // assignment outside the pair would hide the change.
                    this.ReportPropertyChanging("CustomerActivityId");
                    // For value types, SetValidValue returns its argument unchanged, so the long
                    // gets no check beyond its type.
                    _CustomerActivityId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CustomerActivityId");
                }
            }
        }
        private global::System.Int64 _CustomerActivityId;
    
        /// <summary>
        /// This property is not a key here and accepts null. The string != in the setter compares
        /// contents, so assigning an equal string held in a different instance counts as no change.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("MasterCustomerId");
                    // The true argument tells SetValidValue that null is allowed, which matches
                    // IsNullable=true on the attribute; with false, a null would raise
                    // ConstraintException instead.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// Nullable int uses lifted comparison: null against null is equal, and null against any
        /// number is unequal. Clearing a stored 5 and setting 5 over null therefore both report a
        /// change.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    this.ReportPropertyChanging("Subsystem");
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Subsystem");
                }
            }
        }
        private global::System.String _Subsystem;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ActivityDate
        {
            get
            {
                return _ActivityDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind, so assigning the same
                // ticks marked Utc over a stored Local value is skipped and the stored Kind stays
                // Local.
                if (_ActivityDate != value)
                {
                    this.ReportPropertyChanging("ActivityDate");
                    _ActivityDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ActivityDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ActivityDate;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CallTypeCode
        {
            get
            {
                return _CallTypeCode;
            }
            set
            {
                if (_CallTypeCode != value)
                {
                    this.ReportPropertyChanging("CallTypeCode");
                    _CallTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CallTypeCode");
                }
            }
        }
        private global::System.String _CallTypeCode;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CallTopicCode
        {
            get
            {
                return _CallTopicCode;
            }
            set
            {
                if (_CallTopicCode != value)
                {
                    this.ReportPropertyChanging("CallTopicCode");
                    _CallTopicCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CallTopicCode");
                }
            }
        }
        private global::System.String _CallTopicCode;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CallTopicSubcode
        {
            get
            {
                return _CallTopicSubcode;
            }
            set
            {
                if (_CallTopicSubcode != value)
                {
                    this.ReportPropertyChanging("CallTopicSubcode");
                    _CallTopicSubcode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CallTopicSubcode");
                }
            }
        }
        private global::System.String _CallTopicSubcode;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ActivityCode
        {
            get
            {
                return _ActivityCode;
            }
            set
            {
                if (_ActivityCode != value)
                {
                    this.ReportPropertyChanging("ActivityCode");
                    _ActivityCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ActivityCode");
                }
            }
        }
        private global::System.String _ActivityCode;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ActivitySubCode
        {
            get
            {
                return _ActivitySubCode;
            }
            set
            {
                if (_ActivitySubCode != value)
                {
                    this.ReportPropertyChanging("ActivitySubCode");
                    _ActivitySubCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ActivitySubCode");
                }
            }
        }
        private global::System.String _ActivitySubCode;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ParentActivityId
        {
            get
            {
                return _ParentActivityId;
            }
            set
            {
                if (_ParentActivityId != value)
                {
                    this.ReportPropertyChanging("ParentActivityId");
                    _ParentActivityId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ParentActivityId");
                }
            }
        }
        /// <summary>
        /// This field defaults to null on a new instance, so until a value is assigned the getter
        /// returns null rather than 0.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ParentActivityId;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ActivityText
        {
            get
            {
                return _ActivityText;
            }
            set
            {
                if (_ActivityText != value)
                {
                    this.ReportPropertyChanging("ActivityText");
                    // Free text passes through SetValidValue(value, true) unchanged, with no
                    // trimming and no length limit; an empty string is stored as empty and stays
                    // distinct from null.
                    _ActivityText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ActivityText");
                }
            }
        }
        private global::System.String _ActivityText;

        #endregion

    }

    #endregion

    
}
