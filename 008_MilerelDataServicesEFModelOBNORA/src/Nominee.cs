/*
 * Represents one award nominee as an Entity Framework entity. It holds organization and customer
 * identifiers, an award id, a status code with its date, two audit names and point-of-contact
 * details in private fields behind mapped scalar properties. Each setter ignores an assignment
 * equal to the current value; otherwise it reports the property as changing, stores the value
 * through StructuralObject.SetValidValue and reports it as changed. The static factory fills a new
 * instance through those setters, so its non-nullable parameters give the integer, date and flag
 * properties a value on any instance built that way, while strings may still be null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    /// <summary>
    /// Maps the class to the Nominee entity type. IsReference=true keeps object identity when the
    /// data contract serializer meets the same instance twice, and Serializable allows binary
    /// serialization.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="Nominee")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class Nominee : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Backing fields, written only by the property setters. On a fresh instance every field is
        /// null except the key, which starts at 0.
        /// </summary>
        private string _EntityGUID;
        private long _AwardNomineeId;
        private string _AddedBy;
        private string _ChangedBy;
        private string _OrganizationId;
        private string _OrganizationUnitId;
        private string _MasterCustomerId;
        private Nullable<int> _SubCustomerId;
        private Nullable<long> _AwardId;
        private string _NomineeStatusCodeString;
        private Nullable<System.DateTime> _NomineeStatusDate;
        private Nullable<bool> _NomineeCreatedOnlineFlag;
        private string _PointOfContactName;
        private string _PointOfContactPhone;
        private string _PointOfContactEmail;
        private string _PointOfContactEmployer;

        /// <summary>
        /// Creates a nominee from all sixteen column values, assigning each through its setter in
        /// declaration order. SubCustomerId, AwardId, NomineeStatusDate and
        /// NomineeCreatedOnlineFlag arrive as non-nullable values and convert implicitly, so they
        /// always end up set. Passing SubCustomerId 0 stores 0, distinct from null, and is reported
        /// because the fresh field is null. Null strings and an AwardNomineeId of 0 match the
        /// defaults and therefore raise no reports.
        /// </summary>
        public static Nominee CreateNominee(string EntityGUID,
                                            long AwardNomineeId,
                                            string AddedBy,
                                            string ChangedBy,
                                            string OrganizationId,
                                            string OrganizationUnitId,
                                            string MasterCustomerId,
                                            int SubCustomerId,
                                            long AwardId,
                                            string NomineeStatusCodeString,
                                            System.DateTime NomineeStatusDate,
                                            bool NomineeCreatedOnlineFlag,
                                            string PointOfContactName,
                                            string PointOfContactPhone,
                                            string PointOfContactEmail,
                                            string PointOfContactEmployer)
        {
            Nominee nominee = new Nominee();
            nominee.EntityGUID = EntityGUID;
            nominee.AwardNomineeId = AwardNomineeId;
            nominee.AddedBy = AddedBy;
            nominee.ChangedBy = ChangedBy;
            nominee.OrganizationId = OrganizationId;
            nominee.OrganizationUnitId = OrganizationUnitId;
            nominee.MasterCustomerId = MasterCustomerId;
            nominee.SubCustomerId = SubCustomerId;
            nominee.AwardId = AwardId;
            nominee.NomineeStatusCodeString = NomineeStatusCodeString;
            nominee.NomineeStatusDate = NomineeStatusDate;
            nominee.NomineeCreatedOnlineFlag = NomineeCreatedOnlineFlag;
            nominee.PointOfContactName = PointOfContactName;
            nominee.PointOfContactPhone = PointOfContactPhone;
            nominee.PointOfContactEmail = PointOfContactEmail;
            nominee.PointOfContactEmployer = PointOfContactEmployer;
            return nominee;
        }
        /// <summary>
        /// Not part of the entity key, and nullable. It is a plain string, so no format check
        /// happens when it is set and any text or null is accepted; the key is AwardNomineeId.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string EntityGUID
        {
            get
            {
                return this._EntityGUID;
            }
            set
            {
                if ((this._EntityGUID != value))
                {
                    this.ReportPropertyChanging("EntityGUID");
                    this._EntityGUID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Entity key of the nominee. It is a non-nullable long, so it always has a value and reads
        /// 0 until assigned.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public long AwardNomineeId
        {
            get
            {
                return this._AwardNomineeId;
            }
            set
            {
                // The early comparison means setting the key to the value it already holds does
                // nothing, so re-applying the same key raises no notification.
                if ((this._AwardNomineeId != value))
                {
                    this.ReportPropertyChanging("AwardNomineeId");
                    this._AwardNomineeId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AwardNomineeId");
                }
            }
        }
        /// <summary>
        /// Audit name stored as given. The class never fills it or ChangedBy on its own, so callers
        /// set both when creating or editing a nominee.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AddedBy
        {
            get
            {
                return this._AddedBy;
            }
            set
            {
                if ((this._AddedBy != value))
                {
                    this.ReportPropertyChanging("AddedBy");
                    this._AddedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedBy");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ChangedBy
        {
            get
            {
                return this._ChangedBy;
            }
            set
            {
                if ((this._ChangedBy != value))
                {
                    this.ReportPropertyChanging("ChangedBy");
                    this._ChangedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ChangedBy");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrganizationId
        {
            get
            {
                return this._OrganizationId;
            }
            set
            {
                if ((this._OrganizationId != value))
                {
                    this.ReportPropertyChanging("OrganizationId");
                    this._OrganizationId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationId");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrganizationUnitId
        {
            get
            {
                return this._OrganizationUnitId;
            }
            set
            {
                if ((this._OrganizationUnitId != value))
                {
                    this.ReportPropertyChanging("OrganizationUnitId");
                    this._OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        /// <summary>
        /// Customer identifier kept as a string, while SubCustomerId is a nullable int. The two are
        /// set independently and never checked against each other here.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId
        {
            get
            {
                return this._MasterCustomerId;
            }
            set
            {
                if ((this._MasterCustomerId != value))
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    this._MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<int> SubCustomerId
        {
            get
            {
                return this._SubCustomerId;
            }
            set
            {
                // Lifted comparison on Nullable<int>: a change from 0 to null counts as different
                // and is reported, while null to null is skipped.
                if ((this._SubCustomerId != value))
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    this._SubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// Links the nominee to an award by id only. There is no navigation property in this class,
        /// so the related award is neither loaded nor checked when this is set.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> AwardId
        {
            get
            {
                return this._AwardId;
            }
            set
            {
                if ((this._AwardId != value))
                {
                    this.ReportPropertyChanging("AwardId");
                    this._AwardId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AwardId");
                }
            }
        }
        /// <summary>
        /// Status is held as free text. Setting it does not touch NomineeStatusDate, so callers
        /// that change the status update the date themselves.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NomineeStatusCodeString
        {
            get
            {
                return this._NomineeStatusCodeString;
            }
            set
            {
                if ((this._NomineeStatusCodeString != value))
                {
                    this.ReportPropertyChanging("NomineeStatusCodeString");
                    this._NomineeStatusCodeString = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NomineeStatusCodeString");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<System.DateTime> NomineeStatusDate
        {
            get
            {
                return this._NomineeStatusDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. Assigning a value with
                // the same ticks but a different Kind is therefore treated as unchanged: the
                // stored value keeps its old Kind and no notification is raised. Null against any
                // date counts as different.
                if ((this._NomineeStatusDate != value))
                {
                    this.ReportPropertyChanging("NomineeStatusDate");
                    this._NomineeStatusDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("NomineeStatusDate");
                }
            }
        }
        /// <summary>
        /// Three-state flag. The factory always writes true or false, and null appears only on an
        /// instance made with new or cleared afterwards.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<bool> NomineeCreatedOnlineFlag
        {
            get
            {
                return this._NomineeCreatedOnlineFlag;
            }
            set
            {
                if ((this._NomineeCreatedOnlineFlag != value))
                {
                    this.ReportPropertyChanging("NomineeCreatedOnlineFlag");
                    this._NomineeCreatedOnlineFlag = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("NomineeCreatedOnlineFlag");
                }
            }
        }
        /// <summary>
        /// The four point-of-contact strings are independent nullable columns. None is validated
        /// here, so a phone number or email of any form is stored exactly as passed.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string PointOfContactName
        {
            get
            {
                return this._PointOfContactName;
            }
            set
            {
                if ((this._PointOfContactName != value))
                {
                    this.ReportPropertyChanging("PointOfContactName");
                    this._PointOfContactName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PointOfContactName");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string PointOfContactPhone
        {
            get
            {
                return this._PointOfContactPhone;
            }
            set
            {
                if ((this._PointOfContactPhone != value))
                {
                    this.ReportPropertyChanging("PointOfContactPhone");
                    this._PointOfContactPhone = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PointOfContactPhone");
                }
            }
        }
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string PointOfContactEmail
        {
            get
            {
                return this._PointOfContactEmail;
            }
            set
            {
                if ((this._PointOfContactEmail != value))
                {
                    this.ReportPropertyChanging("PointOfContactEmail");
                    this._PointOfContactEmail = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PointOfContactEmail");
                }
            }
        }
        /// <summary>
        /// Last column the factory sets. As with the other contact strings, SetValidValue is told
        /// to allow null, so clearing it is accepted.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string PointOfContactEmployer
        {
            get
            {
                return this._PointOfContactEmployer;
            }
            set
            {
                if ((this._PointOfContactEmployer != value))
                {
                    this.ReportPropertyChanging("PointOfContactEmployer");
                    this._PointOfContactEmployer = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PointOfContactEmployer");
                }
            }
        }
    }
}
