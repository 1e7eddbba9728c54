/*
 * Holds one membership row as the entity type MembershipInfo of the
 * Milerel.DataServices.EF.Model.OBNORA.DataModel conceptual model. It has six key columns and
 * thirty-two optional descriptive columns. Every setter follows one pattern: compare with the
 * stored field, and only on a difference call ReportPropertyChanging, store the value through
 * StructuralObject.SetValidValue, then call ReportPropertyChanged, so each real change reaches the
 * change tracker bracketed in that order. CreateMembershipInfo builds a full instance by running
 * every setter in declaration order. The DataContract, DataMember and Serializable attributes let
 * the same object be written by DataContractSerializer and by binary serializers, with IsReference
 * = true keeping shared instances as one object.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "MembershipInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference = true)]
    public class MembershipInfo : BusinessEntity
    {
        #region Primitive Properties

        /// <summary>
        /// Backing field for the first of six key columns; it starts null on a new instance and is
        /// written only through the setter below, so every change passes the check and notification
        /// pair.
        /// </summary>
        private global::System.String _MasterCustomerId;

        /// <summary>
        /// EntityKeyProperty = true with IsNullable = false makes this one part of a composite key,
        /// together with SubCustomerId, OrganizationId, OrganizationUnitId, BillMasterCustomerId
        /// and BillSubCustomerId, so the identity of an instance depends on all six values at once.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }

            set
            {
                // String inequality compares contents, so assigning an equal string raises
                // nothing. On a new instance the field is null, so assigning null skips the whole
                // body and the key simply stays null without reaching SetValidValue.
                if (_MasterCustomerId != value)
                {
                    // The string passed here and to ReportPropertyChanged must match this
                    // property's own name, since the change tracker finds the member by that
                    // string; this call has to come before the field is written so the old value
                    // is still in place when it runs.
                    ReportPropertyChanging("MasterCustomerId");
                    // SetValidValue with false throws a ConstraintException for a null string, so
                    // once this key holds text it can't be set back to null through the property;
                    // a non-null value is stored as given.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    // Raised only after the field holds the new value, so anything reacting to it
                    // reads the updated key.
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }

        /// <summary>
        /// Integer key part, defaulting to 0 on a new instance; assigning 0 there finds no
        /// difference and raises no notifications, while assigning 7 raises one changing and
        /// changed pair.
        /// </summary>
        private global::System.Int32 _SubCustomerId;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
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
                    // The Int32 overload of SetValidValue takes no nullability flag because the
                    // value can't be null; it returns the value unchanged.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }

        /// <summary>
        /// Third key column, a required string handled exactly like MasterCustomerId.
        /// </summary>
        private global::System.String _OrganizationId;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }

            set
            {
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    // With false as the flag, replacing an existing value with null fails here
                    // with a ConstraintException, after ReportPropertyChanging has already run and
                    // before the field changes.
                    _OrganizationId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }

        /// <summary>
        /// Fourth key column, also a required string.
        /// </summary>
        private global::System.String _OrganizationUnitId;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }

            set
            {
                // A value that differs only in letter case counts as different, because string
                // inequality is ordinal, so "A" to "a" is reported as a change.
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }

        /// <summary>
        /// BillMasterCustomerId and BillSubCustomerId are key columns as well, so two rows that
        /// match on the first four key parts but differ here are separate entities.
        /// </summary>
        private global::System.String _BillMasterCustomerId;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        public global::System.String BillMasterCustomerId
        {
            get
            {
                return _BillMasterCustomerId;
            }

            set
            {
                if (_BillMasterCustomerId != value)
                {
                    ReportPropertyChanging("BillMasterCustomerId");
                    // Same required-string rule as the other string keys: null is accepted only
                    // while the field is already null.
                    _BillMasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("BillMasterCustomerId");
                }
            }
        }

        /// <summary>
        /// Last key part; an Int32 that defaults to 0 like SubCustomerId.
        /// </summary>
        private global::System.Int32 _BillSubCustomerId;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        public global::System.Int32 BillSubCustomerId
        {
            get
            {
                return _BillSubCustomerId;
            }

            set
            {
                if (_BillSubCustomerId != value)
                {
                    ReportPropertyChanging("BillSubCustomerId");
                    _BillSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                }
            }
        }

        /// <summary>
        /// First non-key column; null, true and false are three distinct stored states.
        /// </summary>
        private Nullable<global::System.Boolean> _AssociateFlag;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<global::System.Boolean> AssociateFlag
        {
            get
            {
                return _AssociateFlag;
            }

            set
            {
                // The lifted != on Nullable<bool> treats null against null as equal and null
                // against false as different, so moving from null to false is reported as a
                // change.
                if (_AssociateFlag != value)
                {
                    ReportPropertyChanging("AssociateFlag");
                    _AssociateFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AssociateFlag");
                }
            }
        }

        /// <summary>
        /// BillLabelName opens the optional strings; IsNullable = true in the attribute matches the
        /// true flag passed to SetValidValue below.
        /// </summary>
        private global::System.String _BillLabelName;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String BillLabelName
        {
            get
            {
                return _BillLabelName;
            }

            set
            {
                if (_BillLabelName != value)
                {
                    ReportPropertyChanging("BillLabelName");
                    // SetValidValue with true lets null through, so unlike the key strings these
                    // values can be cleared after being set.
                    _BillLabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillLabelName");
                }
            }
        }

        /// <summary>
        /// Chapter2Description and Chapter2Level1 to Chapter2Level3 form a group of four optional
        /// strings, laid out the same way as the Chapter, CorpNational, National, Section2 and
        /// Section groups further down.
        /// </summary>
        private global::System.String _Chapter2Description;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String Chapter2Description
        {
            get
            {
                return _Chapter2Description;
            }

            set
            {
                // Setting the same text again, or null over null, leaves the tracker untouched.
                if (_Chapter2Description != value)
                {
                    ReportPropertyChanging("Chapter2Description");
                    _Chapter2Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Chapter2Description");
                }
            }
        }

        /// <summary>
        /// Stored independently of Chapter2Description; nothing in this class ties a level to its
        /// description.
        /// </summary>
        private global::System.String _Chapter2Level1;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String Chapter2Level1
        {
            get
            {
                return _Chapter2Level1;
            }

            set
            {
                if (_Chapter2Level1 != value)
                {
                    ReportPropertyChanging("Chapter2Level1");
                    _Chapter2Level1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Chapter2Level1");
                }
            }
        }

        /// <summary>
        /// Level2 can be set while Level1 is null; the setters enforce no order or dependency
        /// between levels.
        /// </summary>
        private global::System.String _Chapter2Level2;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String Chapter2Level2
        {
            get
            {
                return _Chapter2Level2;
            }

            set
            {
                if (_Chapter2Level2 != value)
                {
                    ReportPropertyChanging("Chapter2Level2");
                    _Chapter2Level2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Chapter2Level2");
                }
            }
        }

        /// <summary>
        /// Third level of the Chapter2 group, with the same optional-string handling.
        /// </summary>
        private global::System.String _Chapter2Level3;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String Chapter2Level3
        {
            get
            {
                return _Chapter2Level3;
            }

            set
            {
                if (_Chapter2Level3 != value)
                {
                    ReportPropertyChanging("Chapter2Level3");
                    _Chapter2Level3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Chapter2Level3");
                }
            }
        }

        /// <summary>
        /// Second group of four optional strings, ChapterDescription through ChapterLevel3, stored
        /// independently of the Chapter2 group above.
        /// </summary>
        private global::System.String _ChapterDescription;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String ChapterDescription
        {
            get
            {
                return _ChapterDescription;
            }

            set
            {
                // An empty string and null are different values here, so changing null to ""
                // raises a notification pair.
                if (_ChapterDescription != value)
                {
                    ReportPropertyChanging("ChapterDescription");
                    _ChapterDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChapterDescription");
                }
            }
        }

        /// <summary>
        /// Each level field is its own column; clearing ChapterDescription leaves the levels as
        /// they were.
        /// </summary>
        private global::System.String _ChapterLevel1;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String ChapterLevel1
        {
            get
            {
                return _ChapterLevel1;
            }

            set
            {
                if (_ChapterLevel1 != value)
                {
                    ReportPropertyChanging("ChapterLevel1");
                    _ChapterLevel1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChapterLevel1");
                }
            }
        }

        private global::System.String _ChapterLevel2;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String ChapterLevel2
        {
            get
            {
                return _ChapterLevel2;
            }

            set
            {
                if (_ChapterLevel2 != value)
                {
                    ReportPropertyChanging("ChapterLevel2");
                    _ChapterLevel2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChapterLevel2");
                }
            }
        }

        /// <summary>
        /// Last member of the Chapter group.
        /// </summary>
        private global::System.String _ChapterLevel3;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String ChapterLevel3
        {
            get
            {
                return _ChapterLevel3;
            }

            set
            {
                if (_ChapterLevel3 != value)
                {
                    ReportPropertyChanging("ChapterLevel3");
                    _ChapterLevel3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChapterLevel3");
                }
            }
        }

        /// <summary>
        /// Nullable Int64 outside the key; this class never changes it on its own, so it takes a
        /// new value only when a caller assigns one.
        /// </summary>
        private Nullable<global::System.Int64> _ConcurrencyId;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }

            set
            {
                // Lifted inequality on Nullable<long>: 0 and null are different, so setting 0 over
                // null is reported.
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }

        /// <summary>
        /// First of the Corp columns. Unlike the key pair MasterCustomerId and SubCustomerId,
        /// CorpMasterCustomer and CorpSubCustomer are optional and not part of the key.
        /// </summary>
        private global::System.String _CorpMasterCustomer;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String CorpMasterCustomer
        {
            get
            {
                return _CorpMasterCustomer;
            }

            set
            {
                if (_CorpMasterCustomer != value)
                {
                    ReportPropertyChanging("CorpMasterCustomer");
                    // Accepts null through the true flag, so a row can carry no Corp values at
                    // all.
                    _CorpMasterCustomer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpMasterCustomer");
                }
            }
        }

        /// <summary>
        /// CorpNationalDescription and CorpNationalLevel1 to CorpNationalLevel3 form a four-string
        /// group like the Chapter groups.
        /// </summary>
        private global::System.String _CorpNationalDescription;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String CorpNationalDescription
        {
            get
            {
                return _CorpNationalDescription;
            }

            set
            {
                if (_CorpNationalDescription != value)
                {
                    ReportPropertyChanging("CorpNationalDescription");
                    _CorpNationalDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpNationalDescription");
                }
            }
        }

        private global::System.String _CorpNationalLevel1;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String CorpNationalLevel1
        {
            get
            {
                return _CorpNationalLevel1;
            }

            set
            {
                if (_CorpNationalLevel1 != value)
                {
                    ReportPropertyChanging("CorpNationalLevel1");
                    _CorpNationalLevel1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpNationalLevel1");
                }
            }
        }

        /// <summary>
        /// Independent of CorpNationalLevel1; any combination of filled and empty levels can be
        /// stored.
        /// </summary>
        private global::System.String _CorpNationalLevel2;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String CorpNationalLevel2
        {
            get
            {
                return _CorpNationalLevel2;
            }

            set
            {
                if (_CorpNationalLevel2 != value)
                {
                    ReportPropertyChanging("CorpNationalLevel2");
                    _CorpNationalLevel2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpNationalLevel2");
                }
            }
        }

        private global::System.String _CorpNationalLevel3;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String CorpNationalLevel3
        {
            get
            {
                return _CorpNationalLevel3;
            }

            set
            {
                if (_CorpNationalLevel3 != value)
                {
                    ReportPropertyChanging("CorpNationalLevel3");
                    _CorpNationalLevel3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CorpNationalLevel3");
                }
            }
        }

        /// <summary>
        /// Nullable Int32, so null means no value and 0 is a real, distinct value.
        /// </summary>
        private Nullable<global::System.Int32> _CorpSubCustomer;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<global::System.Int32> CorpSubCustomer
        {
            get
            {
                return _CorpSubCustomer;
            }

            set
            {
                // Null over null is equal under the lifted operator, so clearing an already empty
                // value raises nothing.
                if (_CorpSubCustomer != value)
                {
                    ReportPropertyChanging("CorpSubCustomer");
                    _CorpSubCustomer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CorpSubCustomer");
                }
            }
        }

        /// <summary>
        /// Optional string stored as given, with no check against MembershipGroupDescription.
        /// </summary>
        private global::System.String _MemberGroup;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String MemberGroup
        {
            get
            {
                return _MemberGroup;
            }

            set
            {
                if (_MemberGroup != value)
                {
                    ReportPropertyChanging("MemberGroup");
                    _MemberGroup = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemberGroup");
                }
            }
        }

        /// <summary>
        /// Description column that sits beside MemberGroup but is set on its own.
        /// </summary>
        private global::System.String _MembershipGroupDescription;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String MembershipGroupDescription
        {
            get
            {
                return _MembershipGroupDescription;
            }

            set
            {
                if (_MembershipGroupDescription != value)
                {
                    ReportPropertyChanging("MembershipGroupDescription");
                    _MembershipGroupDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MembershipGroupDescription");
                }
            }
        }

        /// <summary>
        /// NationalDescription and NationalLevel1 to NationalLevel3 form another four-string group.
        /// </summary>
        private global::System.String _NationalDescription;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String NationalDescription
        {
            get
            {
                return _NationalDescription;
            }

            set
            {
                if (_NationalDescription != value)
                {
                    ReportPropertyChanging("NationalDescription");
                    _NationalDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NationalDescription");
                }
            }
        }

        private global::System.String _NationalLevel1;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String NationalLevel1
        {
            get
            {
                return _NationalLevel1;
            }

            set
            {
                if (_NationalLevel1 != value)
                {
                    ReportPropertyChanging("NationalLevel1");
                    _NationalLevel1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NationalLevel1");
                }
            }
        }

        /// <summary>
        /// Same optional-string handling as the other level columns.
        /// </summary>
        private global::System.String _NationalLevel2;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String NationalLevel2
        {
            get
            {
                return _NationalLevel2;
            }

            set
            {
                if (_NationalLevel2 != value)
                {
                    ReportPropertyChanging("NationalLevel2");
                    _NationalLevel2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NationalLevel2");
                }
            }
        }

        private global::System.String _NationalLevel3;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String NationalLevel3
        {
            get
            {
                return _NationalLevel3;
            }

            set
            {
                if (_NationalLevel3 != value)
                {
                    ReportPropertyChanging("NationalLevel3");
                    _NationalLevel3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NationalLevel3");
                }
            }
        }

        /// <summary>
        /// Nullable DateTime. Because the factory takes a plain DateTime, passing default(DateTime)
        /// there stores DateTime.MinValue as a real value rather than null.
        /// </summary>
        private Nullable<global::System.DateTime> _NationalSinceDate;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<global::System.DateTime> NationalSinceDate
        {
            get
            {
                return _NationalSinceDate;
            }

            set
            {
                // DateTime comparison uses ticks only, so two values with the same ticks but a
                // different Kind count as equal and the second assignment is not reported.
                if (_NationalSinceDate != value)
                {
                    ReportPropertyChanging("NationalSinceDate");
                    _NationalSinceDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NationalSinceDate");
                }
            }
        }

        /// <summary>
        /// Section2Description and Section2Level1 to Section2Level3 form the next four-string
        /// group.
        /// </summary>
        private global::System.String _Section2Description;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String Section2Description
        {
            get
            {
                return _Section2Description;
            }

            set
            {
                if (_Section2Description != value)
                {
                    ReportPropertyChanging("Section2Description");
                    _Section2Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Section2Description");
                }
            }
        }

        private global::System.String _Section2Level1;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String Section2Level1
        {
            get
            {
                return _Section2Level1;
            }

            set
            {
                if (_Section2Level1 != value)
                {
                    ReportPropertyChanging("Section2Level1");
                    _Section2Level1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Section2Level1");
                }
            }
        }

        /// <summary>
        /// Another independent optional level column.
        /// </summary>
        private global::System.String _Section2Level2;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String Section2Level2
        {
            get
            {
                return _Section2Level2;
            }

            set
            {
                if (_Section2Level2 != value)
                {
                    ReportPropertyChanging("Section2Level2");
                    _Section2Level2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Section2Level2");
                }
            }
        }

        private global::System.String _Section2Level3;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String Section2Level3
        {
            get
            {
                return _Section2Level3;
            }

            set
            {
                if (_Section2Level3 != value)
                {
                    ReportPropertyChanging("Section2Level3");
                    _Section2Level3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Section2Level3");
                }
            }
        }

        /// <summary>
        /// SectionDescription and SectionLevel1 to SectionLevel3 are the last four-string group.
        /// </summary>
        private global::System.String _SectionDescription;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String SectionDescription
        {
            get
            {
                return _SectionDescription;
            }

            set
            {
                if (_SectionDescription != value)
                {
                    ReportPropertyChanging("SectionDescription");
                    _SectionDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SectionDescription");
                }
            }
        }

        /// <summary>
        /// Optional string, cleared by assigning null.
        /// </summary>
        private global::System.String _SectionLevel1;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String SectionLevel1
        {
            get
            {
                return _SectionLevel1;
            }

            set
            {
                if (_SectionLevel1 != value)
                {
                    ReportPropertyChanging("SectionLevel1");
                    _SectionLevel1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SectionLevel1");
                }
            }
        }

        private global::System.String _SectionLevel2;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String SectionLevel2
        {
            get
            {
                return _SectionLevel2;
            }

            set
            {
                if (_SectionLevel2 != value)
                {
                    ReportPropertyChanging("SectionLevel2");
                    _SectionLevel2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SectionLevel2");
                }
            }
        }

        /// <summary>
        /// Last property in declaration order; the factory also sets it last.
        /// </summary>
        private global::System.String _SectionLevel3;

        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        public global::System.String SectionLevel3
        {
            get
            {
                return _SectionLevel3;
            }

            set
            {
                // Like every setter here, an unchanged value returns without touching the field or
                // the tracker.
                if (_SectionLevel3 != value)
                {
                    ReportPropertyChanging("SectionLevel3");
                    _SectionLevel3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SectionLevel3");
                }
            }
        }

        #endregion

        #region Factory Method

        /// <summary>
        /// Create a new MembershipInfo object.
        /// </summary>
        public static MembershipInfo CreateMembershipInfo(global::System.String MasterCustomerId, Int32 SubCustomerId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String BillMasterCustomerId, Int32 BillSubCustomerId, global::System.Boolean AssociateFlag, global::System.String BillLabelName, global::System.String Chapter2Description, global::System.String Chapter2Level1, global::System.String Chapter2Level2, global::System.String Chapter2Level3, global::System.String ChapterDescription, global::System.String ChapterLevel1, global::System.String ChapterLevel2, global::System.String ChapterLevel3, global::System.Int64 ConcurrencyId, global::System.String CorpMasterCustomer, global::System.String CorpNationalDescription, global::System.String CorpNationalLevel1, global::System.String CorpNationalLevel2, global::System.String CorpNationalLevel3, Int32 CorpSubCustomer, global::System.String MemberGroup, global::System.String MembershipGroupDescription, global::System.String NationalDescription, global::System.String NationalLevel1, global::System.String NationalLevel2, global::System.String NationalLevel3, System.DateTime NationalSinceDate, global::System.String Section2Description, global::System.String Section2Level1, global::System.String Section2Level2, global::System.String Section2Level3, global::System.String SectionDescription, global::System.String SectionLevel1, global::System.String SectionLevel2, global::System.String SectionLevel3)
        {
            // Builds the entity through its public setters rather than its fields, so each
            // assignment gets the same change check, null rule and notification pair as any later
            // edit.
            MembershipInfo MembershipInfo = new MembershipInfo();
            // A null key string here leaves the key null, because the fresh field is already null
            // and the setter body never runs; only a non-null key goes through SetValidValue.
            MembershipInfo.MasterCustomerId = MasterCustomerId;
            // A SubCustomerId of 0 matches the default and raises nothing; any other value raises
            // one notification pair.
            MembershipInfo.SubCustomerId = SubCustomerId;
            MembershipInfo.OrganizationId = OrganizationId;
            MembershipInfo.OrganizationUnitId = OrganizationUnitId;
            MembershipInfo.BillMasterCustomerId = BillMasterCustomerId;
            MembershipInfo.BillSubCustomerId = BillSubCustomerId;
            // The Boolean, Int64, Int32 and DateTime parameters are non-nullable, so
            // AssociateFlag, ConcurrencyId, CorpSubCustomer and NationalSinceDate always hold
            // values on an instance built here; to leave them null, create the object with new and
            // set only the other properties.
            MembershipInfo.AssociateFlag = AssociateFlag;
            // Optional strings are copied as given; null stays null and raises nothing on a fresh
            // instance.
            MembershipInfo.BillLabelName = BillLabelName;
            MembershipInfo.Chapter2Description = Chapter2Description;
            MembershipInfo.Chapter2Level1 = Chapter2Level1;
            MembershipInfo.Chapter2Level2 = Chapter2Level2;
            MembershipInfo.Chapter2Level3 = Chapter2Level3;
            MembershipInfo.ChapterDescription = ChapterDescription;
            MembershipInfo.ChapterLevel1 = ChapterLevel1;
            MembershipInfo.ChapterLevel2 = ChapterLevel2;
            MembershipInfo.ChapterLevel3 = ChapterLevel3;
            // The Int64 argument converts implicitly to Nullable<long>, so even 0 is stored as a
            // value.
            MembershipInfo.ConcurrencyId = ConcurrencyId;
            MembershipInfo.CorpMasterCustomer = CorpMasterCustomer;
            MembershipInfo.CorpNationalDescription = CorpNationalDescription;
            MembershipInfo.CorpNationalLevel1 = CorpNationalLevel1;
            MembershipInfo.CorpNationalLevel2 = CorpNationalLevel2;
            MembershipInfo.CorpNationalLevel3 = CorpNationalLevel3;
            MembershipInfo.CorpSubCustomer = CorpSubCustomer;
            MembershipInfo.MemberGroup = MemberGroup;
            MembershipInfo.MembershipGroupDescription = MembershipGroupDescription;
            MembershipInfo.NationalDescription = NationalDescription;
            MembershipInfo.NationalLevel1 = NationalLevel1;
            MembershipInfo.NationalLevel2 = NationalLevel2;
            MembershipInfo.NationalLevel3 = NationalLevel3;
            // Stored as a value even when the argument is default(DateTime).
            MembershipInfo.NationalSinceDate = NationalSinceDate;
            MembershipInfo.Section2Description = Section2Description;
            MembershipInfo.Section2Level1 = Section2Level1;
            MembershipInfo.Section2Level2 = Section2Level2;
            MembershipInfo.Section2Level3 = Section2Level3;
            MembershipInfo.SectionDescription = SectionDescription;
            MembershipInfo.SectionLevel1 = SectionLevel1;
            MembershipInfo.SectionLevel2 = SectionLevel2;
            MembershipInfo.SectionLevel3 = SectionLevel3;
            // The instance is returned as built; nothing in this method attaches it to a context.
            return MembershipInfo;
        }

		#endregion

	}

	#endregion
}
