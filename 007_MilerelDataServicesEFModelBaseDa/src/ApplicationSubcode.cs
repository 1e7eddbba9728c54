// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// An entity whose identity is the four-part key Subsystem, Type, Code and Subcode. All four
    /// must be set and non-null, and two rows that differ in any one part are distinct entities.
    /// The remaining properties are optional text, a display order and two flags, and each setter
    /// reports a change only when the value differs. Unlike ApplicationOrganization, this class is
    /// not partial and its setters expose no changing or changed hooks.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ApplicationSubcode")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class ApplicationSubcode : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// The int and bool arguments widen to the nullable property types, so an object built here
        /// always starts with non-null DisplayOrder, ActiveFlag and AvailableToWebFlag. Description
        /// and Option1 to Option3 may be passed as null because their setters pass true to
        /// SetValidValue.
        /// </summary>
        public static ApplicationSubcode CreateApplicationSubcode(global::System.String subsystem, global::System.String type, global::System.String code, global::System.String subcode, global::System.String description, global::System.String option1, global::System.String option2, global::System.String option3, global::System.Int32 displayOrder, global::System.Boolean activeFlag, global::System.Boolean availableToWebFlag)
        {
            ApplicationSubcode applicationSubcode = new ApplicationSubcode();
            // The four key parts are assigned first and in order. A null in any of them throws
            // from its setter before the object is returned, so the caller never receives a partly
            // keyed instance.
            applicationSubcode.Subsystem = subsystem;
            applicationSubcode.Type = type;
            applicationSubcode.Code = code;
            applicationSubcode.Subcode = subcode;
            applicationSubcode.Description = description;
            applicationSubcode.Option1 = option1;
            applicationSubcode.Option2 = option2;
            applicationSubcode.Option3 = option3;
            applicationSubcode.DisplayOrder = displayOrder;
            applicationSubcode.ActiveFlag = activeFlag;
            applicationSubcode.AvailableToWebFlag = availableToWebFlag;
            return applicationSubcode;
        }
        
        private global::System.String _Subsystem;
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                // String inequality compares content, so assigning an equal string, even a
                // different instance, raises no change events.
                if (_Subsystem != value)
                {
                    // This is raised before the field is written so the tracker can still read the
                    // old key value. ReportPropertyChanged follows the write.
                    ReportPropertyChanging("Subsystem");
                    // False makes SetValidValue reject null, which matches IsNullable=false on
                    // this key part.
                    _Subsystem = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        
        private global::System.String _Type;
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
        
        private global::System.String _Code;
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Code
        {
            get
            {
                return _Code;
            }
            set
            {
                if (_Code != value)
                {
                    ReportPropertyChanging("Code");
                    _Code = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Code");
                }
            }
        }
        
        /// <summary>
        /// Subcode is the last key part. Code alone does not identify a row, so a lookup needs all
        /// four values.
        /// </summary>
        private global::System.String _Subcode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Subcode
        {
            get
            {
                return _Subcode;
            }
            set
            {
                if (_Subcode != value)
                {
                    ReportPropertyChanging("Subcode");
                    _Subcode = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Subcode");
                }
            }
        }
        
        private global::System.String _Description;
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
                    // True lets null through, so Description, like Option1 to Option3, can be
                    // cleared by assigning null.
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        
        /// <summary>
        /// Option1 to Option3 are stored exactly as given. This class applies no format or length
        /// check, and it does not define what each option holds.
        /// </summary>
        private global::System.String _Option1;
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
        
        private global::System.String _Option2;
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
        
        private global::System.String _Option3;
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
        
        /// <summary>
        /// DisplayOrder accepts any Int32 or null, including negative values and values repeated
        /// across rows. Nothing in this class sorts or validates it.
        /// </summary>
        private Nullable<global::System.Int32> _DisplayOrder;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> DisplayOrder
        {
            get
            {
                return _DisplayOrder;
            }
            set
            {
                // Lifted inequality treats null and 0 as different, so moving between them raises
                // a change. Setting the same number again does not.
                if (_DisplayOrder != value)
                {
                    ReportPropertyChanging("DisplayOrder");
                    // The nullable overload of SetValidValue keeps null as null, so an unset order
                    // stays distinguishable from 0.
                    _DisplayOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayOrder");
                }
            }
        }
        
        /// <summary>
        /// ActiveFlag has three states. Null is neither true nor false, so code that filters on
        /// this flag has to decide how null counts.
        /// </summary>
        private Nullable<global::System.Boolean> _ActiveFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ActiveFlag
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
        
        /// <summary>
        /// AvailableToWebFlag is stored independently of ActiveFlag. Nothing here prevents a row
        /// from being inactive and still marked available to web.
        /// </summary>
        private Nullable<global::System.Boolean> _AvailableToWebFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AvailableToWebFlag
        {
            get
            {
                return _AvailableToWebFlag;
            }
            set
            {
                if (_AvailableToWebFlag != value)
                {
                    ReportPropertyChanging("AvailableToWebFlag");
                    // As in every setter here, the changing report comes before this write and the
                    // changed report after it, so listeners see the old value and then the new
                    // one.
                    _AvailableToWebFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableToWebFlag");
                }
            }
        }
    }
}
